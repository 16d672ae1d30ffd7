Partial Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.pnlIQCDisp.Controls.Add(Me.lblOKCnt)
        Me.pnlIQCDisp.Controls.Add(Me.lblProCnt)
        Me.pnlIQCDisp.Location = New System.Drawing.Point(0, 329)
        Me.pnlIQCDisp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlIQCDisp.Name = "pnlIQCDisp"
        Me.pnlIQCDisp.Size = New System.Drawing.Size(569, 287)
        Me.pnlIQCDisp.TabIndex = 88
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 104)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(549, 125)
        Me.GroupBox4.TabIndex = 120
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "C 매칭 수량"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txbR8CntIQC)
        Me.Panel2.Controls.Add(Me.txbR10CntIQC)
        Me.Panel2.Controls.Add(Me.txbR9CntIQC)
        Me.Panel2.Controls.Add(Me.txbR7CntIQC)
        Me.Panel2.Controls.Add(Me.txbR6CntIQC)
        Me.Panel2.Controls.Add(Me.txbR4CntIQC)
        Me.Panel2.Controls.Add(Me.txbR5CntIQC)
        Me.Panel2.Controls.Add(Me.txbR2CntIQC)
        Me.Panel2.Controls.Add(Me.txbR1CntIQC)
        Me.Panel2.Controls.Add(Me.lblR7CntIQC)
        Me.Panel2.Controls.Add(Me.lblR10CntIQC)
        Me.Panel2.Controls.Add(Me.lblR9CntIQC)
        Me.Panel2.Controls.Add(Me.lblR8CntIQC)
        Me.Panel2.Controls.Add(Me.lblR6CntIQC)
        Me.Panel2.Controls.Add(Me.lblR5CntIQC)
        Me.Panel2.Controls.Add(Me.lblR4CntIQC)
        Me.Panel2.Controls.Add(Me.txbR3CntIQC)
        Me.Panel2.Controls.Add(Me.lblR3CntIQC)
        Me.Panel2.Controls.Add(Me.lblR2CntIQC)
        Me.Panel2.Controls.Add(Me.lblR1CntIQC)
        Me.Panel2.Location = New System.Drawing.Point(2, 28)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(543, 90)
        Me.Panel2.TabIndex = 119
        '
        'txbR8CntIQC
        '
        Me.txbR8CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR8CntIQC.Location = New System.Drawing.Point(266, 50)
        Me.txbR8CntIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR8CntIQC.Name = "txbR8CntIQC"
        Me.txbR8CntIQC.Size = New System.Drawing.Size(57, 38)
        Me.txbR8CntIQC.TabIndex = 111
        Me.txbR8CntIQC.Text = "0"
        Me.txbR8CntIQC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR10CntIQC
        '
        Me.txbR10CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR10CntIQC.Location = New System.Drawing.Point(481, 50)
        Me.txbR10CntIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR10CntIQC.Name = "txbR10CntIQC"
        Me.txbR10CntIQC.Size = New System.Drawing.Size(57, 38)
        Me.txbR10CntIQC.TabIndex = 117
        Me.txbR10CntIQC.Text = "0"
        Me.txbR10CntIQC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR9CntIQC
        '
        Me.txbR9CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR9CntIQC.Location = New System.Drawing.Point(374, 50)
        Me.txbR9CntIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR9CntIQC.Name = "txbR9CntIQC"
        Me.txbR9CntIQC.Size = New System.Drawing.Size(57, 38)
        Me.txbR9CntIQC.TabIndex = 113
        Me.txbR9CntIQC.Text = "0"
        Me.txbR9CntIQC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR7CntIQC
        '
        Me.txbR7CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR7CntIQC.Location = New System.Drawing.Point(159, 50)
        Me.txbR7CntIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR7CntIQC.Name = "txbR7CntIQC"
        Me.txbR7CntIQC.Size = New System.Drawing.Size(57, 38)
        Me.txbR7CntIQC.TabIndex = 115
        Me.txbR7CntIQC.Text = "0"
        Me.txbR7CntIQC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR6CntIQC
        '
        Me.txbR6CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR6CntIQC.Location = New System.Drawing.Point(51, 50)
        Me.txbR6CntIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR6CntIQC.Name = "txbR6CntIQC"
        Me.txbR6CntIQC.Size = New System.Drawing.Size(57, 38)
        Me.txbR6CntIQC.TabIndex = 109
        Me.txbR6CntIQC.Text = "0"
        Me.txbR6CntIQC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR4CntIQC
        '
        Me.txbR4CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR4CntIQC.Location = New System.Drawing.Point(374, 0)
        Me.txbR4CntIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR4CntIQC.Name = "txbR4CntIQC"
        Me.txbR4CntIQC.Size = New System.Drawing.Size(57, 38)
        Me.txbR4CntIQC.TabIndex = 103
        Me.txbR4CntIQC.Text = "0"
        Me.txbR4CntIQC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR5CntIQC
        '
        Me.txbR5CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR5CntIQC.Location = New System.Drawing.Point(481, 0)
        Me.txbR5CntIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR5CntIQC.Name = "txbR5CntIQC"
        Me.txbR5CntIQC.Size = New System.Drawing.Size(57, 38)
        Me.txbR5CntIQC.TabIndex = 105
        Me.txbR5CntIQC.Text = "0"
        Me.txbR5CntIQC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR2CntIQC
        '
        Me.txbR2CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR2CntIQC.Location = New System.Drawing.Point(159, 0)
        Me.txbR2CntIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR2CntIQC.Name = "txbR2CntIQC"
        Me.txbR2CntIQC.Size = New System.Drawing.Size(57, 38)
        Me.txbR2CntIQC.TabIndex = 99
        Me.txbR2CntIQC.Text = "0"
        Me.txbR2CntIQC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR1CntIQC
        '
        Me.txbR1CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR1CntIQC.Location = New System.Drawing.Point(51, 0)
        Me.txbR1CntIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR1CntIQC.Name = "txbR1CntIQC"
        Me.txbR1CntIQC.Size = New System.Drawing.Size(57, 38)
        Me.txbR1CntIQC.TabIndex = 97
        Me.txbR1CntIQC.Text = "0"
        Me.txbR1CntIQC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR7CntIQC
        '
        Me.lblR7CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR7CntIQC.Location = New System.Drawing.Point(113, 54)
        Me.lblR7CntIQC.Name = "lblR7CntIQC"
        Me.lblR7CntIQC.Size = New System.Drawing.Size(46, 30)
        Me.lblR7CntIQC.TabIndex = 116
        Me.lblR7CntIQC.Text = "150"
        Me.lblR7CntIQC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR10CntIQC
        '
        Me.lblR10CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR10CntIQC.Location = New System.Drawing.Point(435, 54)
        Me.lblR10CntIQC.Name = "lblR10CntIQC"
        Me.lblR10CntIQC.Size = New System.Drawing.Size(46, 30)
        Me.lblR10CntIQC.TabIndex = 118
        Me.lblR10CntIQC.Text = "270"
        Me.lblR10CntIQC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR9CntIQC
        '
        Me.lblR9CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR9CntIQC.Location = New System.Drawing.Point(328, 54)
        Me.lblR9CntIQC.Name = "lblR9CntIQC"
        Me.lblR9CntIQC.Size = New System.Drawing.Size(46, 30)
        Me.lblR9CntIQC.TabIndex = 114
        Me.lblR9CntIQC.Text = "220"
        Me.lblR9CntIQC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR8CntIQC
        '
        Me.lblR8CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR8CntIQC.Location = New System.Drawing.Point(221, 54)
        Me.lblR8CntIQC.Name = "lblR8CntIQC"
        Me.lblR8CntIQC.Size = New System.Drawing.Size(46, 30)
        Me.lblR8CntIQC.TabIndex = 112
        Me.lblR8CntIQC.Text = "180"
        Me.lblR8CntIQC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR6CntIQC
        '
        Me.lblR6CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR6CntIQC.Location = New System.Drawing.Point(6, 54)
        Me.lblR6CntIQC.Name = "lblR6CntIQC"
        Me.lblR6CntIQC.Size = New System.Drawing.Size(46, 30)
        Me.lblR6CntIQC.TabIndex = 110
        Me.lblR6CntIQC.Text = "120"
        Me.lblR6CntIQC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR5CntIQC
        '
        Me.lblR5CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR5CntIQC.Location = New System.Drawing.Point(435, 4)
        Me.lblR5CntIQC.Name = "lblR5CntIQC"
        Me.lblR5CntIQC.Size = New System.Drawing.Size(46, 30)
        Me.lblR5CntIQC.TabIndex = 106
        Me.lblR5CntIQC.Text = "100"
        Me.lblR5CntIQC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR4CntIQC
        '
        Me.lblR4CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR4CntIQC.Location = New System.Drawing.Point(328, 4)
        Me.lblR4CntIQC.Name = "lblR4CntIQC"
        Me.lblR4CntIQC.Size = New System.Drawing.Size(46, 30)
        Me.lblR4CntIQC.TabIndex = 104
        Me.lblR4CntIQC.Text = "82"
        Me.lblR4CntIQC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbR3CntIQC
        '
        Me.txbR3CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR3CntIQC.Location = New System.Drawing.Point(266, 0)
        Me.txbR3CntIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR3CntIQC.Name = "txbR3CntIQC"
        Me.txbR3CntIQC.Size = New System.Drawing.Size(57, 38)
        Me.txbR3CntIQC.TabIndex = 101
        Me.txbR3CntIQC.Text = "999"
        Me.txbR3CntIQC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR3CntIQC
        '
        Me.lblR3CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR3CntIQC.Location = New System.Drawing.Point(221, 4)
        Me.lblR3CntIQC.Name = "lblR3CntIQC"
        Me.lblR3CntIQC.Size = New System.Drawing.Size(46, 30)
        Me.lblR3CntIQC.TabIndex = 102
        Me.lblR3CntIQC.Text = "56"
        Me.lblR3CntIQC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR2CntIQC
        '
        Me.lblR2CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR2CntIQC.Location = New System.Drawing.Point(113, 4)
        Me.lblR2CntIQC.Name = "lblR2CntIQC"
        Me.lblR2CntIQC.Size = New System.Drawing.Size(46, 30)
        Me.lblR2CntIQC.TabIndex = 100
        Me.lblR2CntIQC.Text = "22"
        Me.lblR2CntIQC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR1CntIQC
        '
        Me.lblR1CntIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR1CntIQC.Location = New System.Drawing.Point(6, 4)
        Me.lblR1CntIQC.Name = "lblR1CntIQC"
        Me.lblR1CntIQC.Size = New System.Drawing.Size(46, 30)
        Me.lblR1CntIQC.TabIndex = 98
        Me.lblR1CntIQC.Text = "0"
        Me.lblR1CntIQC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txbReNgCnt
        '
        Me.txbReNgCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbReNgCnt.Location = New System.Drawing.Point(439, 238)
        Me.txbReNgCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbReNgCnt.Name = "txbReNgCnt"
        Me.txbReNgCnt.Size = New System.Drawing.Size(107, 42)
        Me.txbReNgCnt.TabIndex = 93
        Me.txbReNgCnt.Text = "0"
        Me.txbReNgCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbReOkCnt
        '
        Me.txbReOkCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbReOkCnt.Location = New System.Drawing.Point(265, 238)
        Me.txbReOkCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbReOkCnt.Name = "txbReOkCnt"
        Me.txbReOkCnt.Size = New System.Drawing.Size(107, 42)
        Me.txbReOkCnt.TabIndex = 95
        Me.txbReOkCnt.Text = "0"
        Me.txbReOkCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbReTotalCnt
        '
        Me.txbReTotalCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbReTotalCnt.Location = New System.Drawing.Point(90, 238)
        Me.txbReTotalCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbReTotalCnt.Name = "txbReTotalCnt"
        Me.txbReTotalCnt.Size = New System.Drawing.Size(107, 42)
        Me.txbReTotalCnt.TabIndex = 107
        Me.txbReTotalCnt.Text = "0"
        Me.txbReTotalCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 245)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 26)
        Me.Label17.TabIndex = 108
        Me.Label17.Text = "재검사수"
        '
        'txbProCnt
        '
        Me.txbProCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbProCnt.Location = New System.Drawing.Point(90, 56)
        Me.txbProCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbProCnt.Name = "txbProCnt"
        Me.txbProCnt.Size = New System.Drawing.Size(107, 42)
        Me.txbProCnt.TabIndex = 82
        Me.txbProCnt.Text = "0"
        Me.txbProCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbOKCnt
        '
        Me.txbOKCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbOKCnt.Location = New System.Drawing.Point(264, 6)
        Me.txbOKCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbOKCnt.Name = "txbOKCnt"
        Me.txbOKCnt.Size = New System.Drawing.Size(107, 42)
        Me.txbOKCnt.TabIndex = 89
        Me.txbOKCnt.Text = "0"
        Me.txbOKCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbLuxCnt
        '
        Me.txbLuxCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbLuxCnt.Location = New System.Drawing.Point(264, 56)
        Me.txbLuxCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbLuxCnt.Name = "txbLuxCnt"
        Me.txbLuxCnt.Size = New System.Drawing.Size(107, 42)
        Me.txbLuxCnt.TabIndex = 84
        Me.txbLuxCnt.Text = "0"
        Me.txbLuxCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.Location = New System.Drawing.Point(203, 245)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 26)
        Me.Label13.TabIndex = 96
        Me.Label13.Text = "재양품"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.Location = New System.Drawing.Point(377, 245)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 26)
        Me.Label14.TabIndex = 94
        Me.Label14.Text = "재불량"
        '
        'lblNGCnt
        '
        Me.lblNGCnt.AutoSize = True
        Me.lblNGCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNGCnt.Location = New System.Drawing.Point(377, 12)
        Me.lblNGCnt.Name = "lblNGCnt"
        Me.lblNGCnt.Size = New System.Drawing.Size(67, 35)
        Me.lblNGCnt.TabIndex = 92
        Me.lblNGCnt.Text = "불량"
        '
        'lblEyeCnt
        '
        Me.lblEyeCnt.AutoSize = True
        Me.lblEyeCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEyeCnt.Location = New System.Drawing.Point(377, 62)
        Me.lblEyeCnt.Name = "lblEyeCnt"
        Me.lblEyeCnt.Size = New System.Drawing.Size(68, 35)
        Me.lblEyeCnt.TabIndex = 87
        Me.lblEyeCnt.Text = "EYE"
        '
        'txbTotalCnt
        '
        Me.txbTotalCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbTotalCnt.Location = New System.Drawing.Point(90, 6)
        Me.txbTotalCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbTotalCnt.Name = "txbTotalCnt"
        Me.txbTotalCnt.Size = New System.Drawing.Size(107, 42)
        Me.txbTotalCnt.TabIndex = 80
        Me.txbTotalCnt.Text = "0"
        Me.txbTotalCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbEyeCnt
        '
        Me.txbEyeCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbEyeCnt.Location = New System.Drawing.Point(439, 56)
        Me.txbEyeCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbEyeCnt.Name = "txbEyeCnt"
        Me.txbEyeCnt.Size = New System.Drawing.Size(107, 42)
        Me.txbEyeCnt.TabIndex = 86
        Me.txbEyeCnt.Text = "0"
        Me.txbEyeCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbNGCnt
        '
        Me.txbNGCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbNGCnt.Location = New System.Drawing.Point(439, 6)
        Me.txbNGCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbNGCnt.Name = "txbNGCnt"
        Me.txbNGCnt.Size = New System.Drawing.Size(107, 42)
        Me.txbNGCnt.TabIndex = 91
        Me.txbNGCnt.Text = "0"
        Me.txbNGCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLuxCnt
        '
        Me.lblLuxCnt.AutoSize = True
        Me.lblLuxCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLuxCnt.Location = New System.Drawing.Point(203, 62)
        Me.lblLuxCnt.Name = "lblLuxCnt"
        Me.lblLuxCnt.Size = New System.Drawing.Size(70, 35)
        Me.lblLuxCnt.TabIndex = 85
        Me.lblLuxCnt.Text = "LUX"
        '
        'lblTotalCnt
        '
        Me.lblTotalCnt.AutoSize = True
        Me.lblTotalCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTotalCnt.Location = New System.Drawing.Point(13, 12)
        Me.lblTotalCnt.Name = "lblTotalCnt"
        Me.lblTotalCnt.Size = New System.Drawing.Size(93, 35)
        Me.lblTotalCnt.TabIndex = 81
        Me.lblTotalCnt.Text = "검사수"
        '
        'lblOKCnt
        '
        Me.lblOKCnt.AutoSize = True
        Me.lblOKCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblOKCnt.Location = New System.Drawing.Point(203, 12)
        Me.lblOKCnt.Name = "lblOKCnt"
        Me.lblOKCnt.Size = New System.Drawing.Size(67, 35)
        Me.lblOKCnt.TabIndex = 90
        Me.lblOKCnt.Text = "양품"
        '
        'lblProCnt
        '
        Me.lblProCnt.AutoSize = True
        Me.lblProCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblProCnt.Location = New System.Drawing.Point(24, 62)
        Me.lblProCnt.Name = "lblProCnt"
        Me.lblProCnt.Size = New System.Drawing.Size(69, 35)
        Me.lblProCnt.TabIndex = 83
        Me.lblProCnt.Text = "PRO"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.Location = New System.Drawing.Point(13, 141)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 52)
        Me.Label20.TabIndex = 79
        Me.Label20.Text = "C 값"
        '
        'txbCapacitor
        '
        Me.txbCapacitor.Font = New System.Drawing.Font("함초롬바탕", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbCapacitor.Location = New System.Drawing.Point(130, 119)
        Me.txbCapacitor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbCapacitor.Name = "txbCapacitor"
        Me.txbCapacitor.ReadOnly = True
        Me.txbCapacitor.Size = New System.Drawing.Size(415, 94)
        Me.txbCapacitor.TabIndex = 78
        Me.txbCapacitor.Text = "대기"
        Me.txbCapacitor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.Location = New System.Drawing.Point(14, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 52)
        Me.Label19.TabIndex = 77
        Me.Label19.Text = "등급"
        '
        'txbGrade
        '
        Me.txbGrade.Font = New System.Drawing.Font("함초롬바탕", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbGrade.Location = New System.Drawing.Point(131, 20)
        Me.txbGrade.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbGrade.Name = "txbGrade"
        Me.txbGrade.ReadOnly = True
        Me.txbGrade.Size = New System.Drawing.Size(415, 94)
        Me.txbGrade.TabIndex = 77
        Me.txbGrade.Text = "대기"
        Me.txbGrade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbMeasureDelay
        '
        Me.txbMeasureDelay.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbMeasureDelay.Location = New System.Drawing.Point(171, 31)
        Me.txbMeasureDelay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbMeasureDelay.Name = "txbMeasureDelay"
        Me.txbMeasureDelay.Size = New System.Drawing.Size(107, 42)
        Me.txbMeasureDelay.TabIndex = 95
        Me.txbMeasureDelay.Text = "500"
        Me.txbMeasureDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMesureDelaytime
        '
        Me.lblMesureDelaytime.AutoSize = True
        Me.lblMesureDelaytime.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMesureDelaytime.Location = New System.Drawing.Point(27, 38)
        Me.lblMesureDelaytime.Name = "lblMesureDelaytime"
        Me.lblMesureDelaytime.Size = New System.Drawing.Size(126, 26)
        Me.lblMesureDelaytime.TabIndex = 96
        Me.lblMesureDelaytime.Text = "측정지연시간"
        '
        'txbTimeout
        '
        Me.txbTimeout.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbTimeout.Location = New System.Drawing.Point(171, 81)
        Me.txbTimeout.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbTimeout.Name = "txbTimeout"
        Me.txbTimeout.Size = New System.Drawing.Size(107, 42)
        Me.txbTimeout.TabIndex = 93
        Me.txbTimeout.Text = "300"
        Me.txbTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label21.Location = New System.Drawing.Point(27, 88)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 26)
        Me.Label21.TabIndex = 94
        Me.Label21.Text = "타임아웃"
        '
        'gpbIQC
        '
        Me.gpbIQC.Controls.Add(Me.btnCal)
        Me.gpbIQC.Controls.Add(Me.btnRunIQCDB)
        Me.gpbIQC.Controls.Add(Me.btnRunIQC)
        Me.gpbIQC.Controls.Add(Me.gbTDRun)
        Me.gpbIQC.Controls.Add(Me.gbTestWindow)
        Me.gpbIQC.Controls.Add(Me.txbCmdWindow)
        Me.gpbIQC.Controls.Add(Me.Panel7)
        Me.gpbIQC.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gpbIQC.Location = New System.Drawing.Point(2, 288)
        Me.gpbIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbIQC.Name = "gpbIQC"
        Me.gpbIQC.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbIQC.Size = New System.Drawing.Size(1166, 642)
        Me.gpbIQC.TabIndex = 65
        Me.gpbIQC.TabStop = False
        Me.gpbIQC.Visible = False
        '
        'btnCal
        '
        Me.btnCal.Font = New System.Drawing.Font("함초롬바탕", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCal.Location = New System.Drawing.Point(587, 512)
        Me.btnCal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCal.Name = "btnCal"
        Me.btnCal.Size = New System.Drawing.Size(286, 119)
        Me.btnCal.TabIndex = 110
        Me.btnCal.Text = "CalStart"
        Me.btnCal.UseVisualStyleBackColor = True
        '
        'btnRunIQCDB
        '
        Me.btnRunIQCDB.Font = New System.Drawing.Font("함초롬바탕", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRunIQCDB.Location = New System.Drawing.Point(586, 512)
        Me.btnRunIQCDB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRunIQCDB.Name = "btnRunIQCDB"
        Me.btnRunIQCDB.Size = New System.Drawing.Size(286, 119)
        Me.btnRunIQCDB.TabIndex = 81
        Me.btnRunIQCDB.Text = "DB로드"
        Me.btnRunIQCDB.UseVisualStyleBackColor = True
        Me.btnRunIQCDB.Visible = False
        '
        'gpbProduct1
        '
        Me.gpbProduct1.Controls.Add(Me.gbDSMode)
        Me.gpbProduct1.Controls.Add(Me.btnGradeStop)
        Me.gpbProduct1.Controls.Add(Me.ckbUseGradeChange)
        Me.gpbProduct1.Controls.Add(Me.txbCartridgePD1)
        Me.gpbProduct1.Controls.Add(Me.ckbUseInfoInput)
        Me.gpbProduct1.Controls.Add(Me.Panel3)
        Me.gpbProduct1.Controls.Add(Me.lblCartridgePD1)
        Me.gpbProduct1.Controls.Add(Me.btnRunPD1)
        Me.gpbProduct1.Controls.Add(Me.lblCapacitorPD1)
        Me.gpbProduct1.Controls.Add(Me.lblGradePD1)
        Me.gpbProduct1.Controls.Add(Me.txbCapacitorPD1)
        Me.gpbProduct1.Controls.Add(Me.txbGradePD1)
        Me.gpbProduct1.Controls.Add(Me.ckbUseModelSelect)
        Me.gpbProduct1.Controls.Add(Me.gpbCartType)
        Me.gpbProduct1.Controls.Add(Me.gpbCheckGrade)
        Me.gpbProduct1.Location = New System.Drawing.Point(1, 14)
        Me.gpbProduct1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbProduct1.Name = "gpbProduct1"
        Me.gpbProduct1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbProduct1.Size = New System.Drawing.Size(1166, 641)
        Me.gpbProduct1.TabIndex = 67
        Me.gpbProduct1.TabStop = False
        Me.gpbProduct1.Visible = False
        '
        'gbDSMode
        '
        Me.gbDSMode.Controls.Add(Me.rdb25mm)
        Me.gbDSMode.Controls.Add(Me.rdb20mm)
        Me.gbDSMode.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbDSMode.Location = New System.Drawing.Point(909, 144)
        Me.gbDSMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDSMode.Name = "gbDSMode"
        Me.gbDSMode.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDSMode.Size = New System.Drawing.Size(240, 125)
        Me.gbDSMode.TabIndex = 111
        Me.gbDSMode.TabStop = False
        Me.gbDSMode.Text = "조사 길이 설정"
        '
        'rdb25mm
        '
        Me.rdb25mm.AutoSize = True
        Me.rdb25mm.Checked = True
        Me.rdb25mm.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdb25mm.Location = New System.Drawing.Point(127, 54)
        Me.rdb25mm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdb25mm.Name = "rdb25mm"
        Me.rdb25mm.Size = New System.Drawing.Size(114, 39)
        Me.rdb25mm.TabIndex = 1
        Me.rdb25mm.TabStop = True
        Me.rdb25mm.Text = "25mm"
        Me.rdb25mm.UseVisualStyleBackColor = True
        '
        'rdb20mm
        '
        Me.rdb20mm.AutoSize = True
        Me.rdb20mm.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdb20mm.Location = New System.Drawing.Point(7, 54)
        Me.rdb20mm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdb20mm.Name = "rdb20mm"
        Me.rdb20mm.Size = New System.Drawing.Size(114, 39)
        Me.rdb20mm.TabIndex = 0
        Me.rdb20mm.Text = "20mm"
        Me.rdb20mm.UseVisualStyleBackColor = True
        '
        'btnGradeStop
        '
        Me.btnGradeStop.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnGradeStop.Location = New System.Drawing.Point(909, 285)
        Me.btnGradeStop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGradeStop.Name = "btnGradeStop"
        Me.btnGradeStop.Size = New System.Drawing.Size(240, 119)
        Me.btnGradeStop.TabIndex = 108
        Me.btnGradeStop.Text = "등급 강제 변경"
        Me.btnGradeStop.UseVisualStyleBackColor = True
        '
        'ckbUseGradeChange
        '
        Me.ckbUseGradeChange.AutoSize = True
        Me.ckbUseGradeChange.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold)
        Me.ckbUseGradeChange.Location = New System.Drawing.Point(971, 375)
        Me.ckbUseGradeChange.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ckbUseGradeChange.Name = "ckbUseGradeChange"
        Me.ckbUseGradeChange.Size = New System.Drawing.Size(188, 36)
        Me.ckbUseGradeChange.TabIndex = 107
        Me.ckbUseGradeChange.Text = "모델 변경 허용"
        Me.ckbUseGradeChange.UseVisualStyleBackColor = True
        Me.ckbUseGradeChange.Visible = False
        '
        'txbCartridgePD1
        '
        Me.txbCartridgePD1.Font = New System.Drawing.Font("함초롬바탕", 50.25!, System.Drawing.FontStyle.Bold)
        Me.txbCartridgePD1.Location = New System.Drawing.Point(464, 285)
        Me.txbCartridgePD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbCartridgePD1.Name = "txbCartridgePD1"
        Me.txbCartridgePD1.ReadOnly = True
        Me.txbCartridgePD1.Size = New System.Drawing.Size(438, 116)
        Me.txbCartridgePD1.TabIndex = 95
        Me.txbCartridgePD1.Text = "대기"
        Me.txbCartridgePD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ckbUseInfoInput
        '
        Me.ckbUseInfoInput.AutoSize = True
        Me.ckbUseInfoInput.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ckbUseInfoInput.Location = New System.Drawing.Point(971, 375)
        Me.ckbUseInfoInput.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ckbUseInfoInput.Name = "ckbUseInfoInput"
        Me.ckbUseInfoInput.Size = New System.Drawing.Size(211, 36)
        Me.ckbUseInfoInput.TabIndex = 98
        Me.ckbUseInfoInput.Text = "등급별 체크 사용"
        Me.ckbUseInfoInput.UseVisualStyleBackColor = True
        Me.ckbUseInfoInput.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.txbEyeCntPD1)
        Me.Panel3.Controls.Add(Me.txbMaxCntPD1)
        Me.Panel3.Controls.Add(Me.lbMaxCntPD1)
        Me.Panel3.Controls.Add(Me.txbR6CntPD1)
        Me.Panel3.Controls.Add(Me.txbR10CntPD1)
        Me.Panel3.Controls.Add(Me.txbR9CntPD1)
        Me.Panel3.Controls.Add(Me.txbR8CntPD1)
        Me.Panel3.Controls.Add(Me.txbR7CntPD1)
        Me.Panel3.Controls.Add(Me.txbR2CntPD1)
        Me.Panel3.Controls.Add(Me.txbR4CntPD1)
        Me.Panel3.Controls.Add(Me.txbR5CntPD1)
        Me.Panel3.Controls.Add(Me.txbR1CntPD1)
        Me.Panel3.Controls.Add(Me.lblR10CntPD1)
        Me.Panel3.Controls.Add(Me.lblR8CntPD1)
        Me.Panel3.Controls.Add(Me.lblR9CntPD1)
        Me.Panel3.Controls.Add(Me.lblR7CntPD1)
        Me.Panel3.Controls.Add(Me.lblR6CntPD1)
        Me.Panel3.Controls.Add(Me.txbNgCntPD1)
        Me.Panel3.Controls.Add(Me.txbOkCntPD1)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Controls.Add(Me.txbProCntPD1)
        Me.Panel3.Controls.Add(Me.txbLuxCntPD1)
        Me.Panel3.Controls.Add(Me.lblR5CntPD1)
        Me.Panel3.Controls.Add(Me.txbR3CntPD1)
        Me.Panel3.Controls.Add(Me.lblR3CntPD1)
        Me.Panel3.Controls.Add(Me.lblR4CntPD1)
        Me.Panel3.Controls.Add(Me.lblR2CntPD1)
        Me.Panel3.Controls.Add(Me.Label65)
        Me.Panel3.Controls.Add(Me.txbTotalCntPD1)
        Me.Panel3.Controls.Add(Me.Label66)
        Me.Panel3.Controls.Add(Me.Label67)
        Me.Panel3.Controls.Add(Me.lblR1CntPD1)
        Me.Panel3.Controls.Add(Me.Label69)
        Me.Panel3.Location = New System.Drawing.Point(6, 431)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(569, 197)
        Me.Panel3.TabIndex = 97
        '
        'txbEyeCntPD1
        '
        Me.txbEyeCntPD1.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbEyeCntPD1.Location = New System.Drawing.Point(337, 54)
        Me.txbEyeCntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbEyeCntPD1.Name = "txbEyeCntPD1"
        Me.txbEyeCntPD1.Size = New System.Drawing.Size(74, 42)
        Me.txbEyeCntPD1.TabIndex = 86
        Me.txbEyeCntPD1.Text = "0"
        Me.txbEyeCntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbMaxCntPD1
        '
        Me.txbMaxCntPD1.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbMaxCntPD1.Location = New System.Drawing.Point(472, 54)
        Me.txbMaxCntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbMaxCntPD1.Name = "txbMaxCntPD1"
        Me.txbMaxCntPD1.Size = New System.Drawing.Size(74, 42)
        Me.txbMaxCntPD1.TabIndex = 119
        Me.txbMaxCntPD1.Text = "0"
        Me.txbMaxCntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxCntPD1
        '
        Me.lbMaxCntPD1.AutoSize = True
        Me.lbMaxCntPD1.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbMaxCntPD1.Location = New System.Drawing.Point(408, 58)
        Me.lbMaxCntPD1.Name = "lbMaxCntPD1"
        Me.lbMaxCntPD1.Size = New System.Drawing.Size(76, 35)
        Me.lbMaxCntPD1.TabIndex = 120
        Me.lbMaxCntPD1.Text = "MAX"
        '
        'txbR6CntPD1
        '
        Me.txbR6CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR6CntPD1.Location = New System.Drawing.Point(62, 148)
        Me.txbR6CntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR6CntPD1.Name = "txbR6CntPD1"
        Me.txbR6CntPD1.Size = New System.Drawing.Size(57, 38)
        Me.txbR6CntPD1.TabIndex = 107
        Me.txbR6CntPD1.Text = "0"
        Me.txbR6CntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR10CntPD1
        '
        Me.txbR10CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR10CntPD1.Location = New System.Drawing.Point(489, 148)
        Me.txbR10CntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR10CntPD1.Name = "txbR10CntPD1"
        Me.txbR10CntPD1.Size = New System.Drawing.Size(57, 38)
        Me.txbR10CntPD1.TabIndex = 115
        Me.txbR10CntPD1.Text = "0"
        Me.txbR10CntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR9CntPD1
        '
        Me.txbR9CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR9CntPD1.Location = New System.Drawing.Point(381, 148)
        Me.txbR9CntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR9CntPD1.Name = "txbR9CntPD1"
        Me.txbR9CntPD1.Size = New System.Drawing.Size(57, 38)
        Me.txbR9CntPD1.TabIndex = 111
        Me.txbR9CntPD1.Text = "0"
        Me.txbR9CntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR8CntPD1
        '
        Me.txbR8CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR8CntPD1.Location = New System.Drawing.Point(274, 148)
        Me.txbR8CntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR8CntPD1.Name = "txbR8CntPD1"
        Me.txbR8CntPD1.Size = New System.Drawing.Size(57, 38)
        Me.txbR8CntPD1.TabIndex = 113
        Me.txbR8CntPD1.Text = "0"
        Me.txbR8CntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR7CntPD1
        '
        Me.txbR7CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR7CntPD1.Location = New System.Drawing.Point(168, 148)
        Me.txbR7CntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR7CntPD1.Name = "txbR7CntPD1"
        Me.txbR7CntPD1.Size = New System.Drawing.Size(57, 38)
        Me.txbR7CntPD1.TabIndex = 109
        Me.txbR7CntPD1.Text = "0"
        Me.txbR7CntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR2CntPD1
        '
        Me.txbR2CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR2CntPD1.Location = New System.Drawing.Point(168, 104)
        Me.txbR2CntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR2CntPD1.Name = "txbR2CntPD1"
        Me.txbR2CntPD1.Size = New System.Drawing.Size(57, 38)
        Me.txbR2CntPD1.TabIndex = 91
        Me.txbR2CntPD1.Text = "0"
        Me.txbR2CntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR4CntPD1
        '
        Me.txbR4CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR4CntPD1.Location = New System.Drawing.Point(381, 104)
        Me.txbR4CntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR4CntPD1.Name = "txbR4CntPD1"
        Me.txbR4CntPD1.Size = New System.Drawing.Size(57, 38)
        Me.txbR4CntPD1.TabIndex = 97
        Me.txbR4CntPD1.Text = "0"
        Me.txbR4CntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR5CntPD1
        '
        Me.txbR5CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR5CntPD1.Location = New System.Drawing.Point(489, 104)
        Me.txbR5CntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR5CntPD1.Name = "txbR5CntPD1"
        Me.txbR5CntPD1.Size = New System.Drawing.Size(57, 38)
        Me.txbR5CntPD1.TabIndex = 101
        Me.txbR5CntPD1.Text = "0"
        Me.txbR5CntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbR1CntPD1
        '
        Me.txbR1CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR1CntPD1.Location = New System.Drawing.Point(62, 104)
        Me.txbR1CntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR1CntPD1.Name = "txbR1CntPD1"
        Me.txbR1CntPD1.Size = New System.Drawing.Size(57, 38)
        Me.txbR1CntPD1.TabIndex = 89
        Me.txbR1CntPD1.Text = "0"
        Me.txbR1CntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR10CntPD1
        '
        Me.lblR10CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR10CntPD1.Location = New System.Drawing.Point(442, 151)
        Me.lblR10CntPD1.Name = "lblR10CntPD1"
        Me.lblR10CntPD1.Size = New System.Drawing.Size(46, 30)
        Me.lblR10CntPD1.TabIndex = 116
        Me.lblR10CntPD1.Text = "999"
        Me.lblR10CntPD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR8CntPD1
        '
        Me.lblR8CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR8CntPD1.Location = New System.Drawing.Point(232, 151)
        Me.lblR8CntPD1.Name = "lblR8CntPD1"
        Me.lblR8CntPD1.Size = New System.Drawing.Size(46, 30)
        Me.lblR8CntPD1.TabIndex = 114
        Me.lblR8CntPD1.Text = "999"
        Me.lblR8CntPD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR9CntPD1
        '
        Me.lblR9CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR9CntPD1.Location = New System.Drawing.Point(339, 151)
        Me.lblR9CntPD1.Name = "lblR9CntPD1"
        Me.lblR9CntPD1.Size = New System.Drawing.Size(46, 30)
        Me.lblR9CntPD1.TabIndex = 112
        Me.lblR9CntPD1.Text = "999"
        Me.lblR9CntPD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR7CntPD1
        '
        Me.lblR7CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR7CntPD1.Location = New System.Drawing.Point(125, 151)
        Me.lblR7CntPD1.Name = "lblR7CntPD1"
        Me.lblR7CntPD1.Size = New System.Drawing.Size(46, 30)
        Me.lblR7CntPD1.TabIndex = 110
        Me.lblR7CntPD1.Text = "999"
        Me.lblR7CntPD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR6CntPD1
        '
        Me.lblR6CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR6CntPD1.Location = New System.Drawing.Point(17, 151)
        Me.lblR6CntPD1.Name = "lblR6CntPD1"
        Me.lblR6CntPD1.Size = New System.Drawing.Size(46, 30)
        Me.lblR6CntPD1.TabIndex = 108
        Me.lblR6CntPD1.Text = "999"
        Me.lblR6CntPD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbNgCntPD1
        '
        Me.txbNgCntPD1.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbNgCntPD1.Location = New System.Drawing.Point(439, 4)
        Me.txbNgCntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbNgCntPD1.Name = "txbNgCntPD1"
        Me.txbNgCntPD1.Size = New System.Drawing.Size(107, 42)
        Me.txbNgCntPD1.TabIndex = 105
        Me.txbNgCntPD1.Text = "0"
        Me.txbNgCntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbOkCntPD1
        '
        Me.txbOkCntPD1.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbOkCntPD1.Location = New System.Drawing.Point(264, 4)
        Me.txbOkCntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbOkCntPD1.Name = "txbOkCntPD1"
        Me.txbOkCntPD1.Size = New System.Drawing.Size(107, 42)
        Me.txbOkCntPD1.TabIndex = 103
        Me.txbOkCntPD1.Text = "0"
        Me.txbOkCntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label33.Location = New System.Drawing.Point(377, 10)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 35)
        Me.Label33.TabIndex = 106
        Me.Label33.Text = "불량"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label42.Location = New System.Drawing.Point(203, 10)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(67, 35)
        Me.Label42.TabIndex = 104
        Me.Label42.Text = "양품"
        '
        'txbProCntPD1
        '
        Me.txbProCntPD1.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbProCntPD1.Location = New System.Drawing.Point(63, 54)
        Me.txbProCntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbProCntPD1.Name = "txbProCntPD1"
        Me.txbProCntPD1.Size = New System.Drawing.Size(74, 42)
        Me.txbProCntPD1.TabIndex = 82
        Me.txbProCntPD1.Text = "0"
        Me.txbProCntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbLuxCntPD1
        '
        Me.txbLuxCntPD1.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbLuxCntPD1.Location = New System.Drawing.Point(198, 54)
        Me.txbLuxCntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbLuxCntPD1.Name = "txbLuxCntPD1"
        Me.txbLuxCntPD1.Size = New System.Drawing.Size(74, 42)
        Me.txbLuxCntPD1.TabIndex = 84
        Me.txbLuxCntPD1.Text = "0"
        Me.txbLuxCntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR5CntPD1
        '
        Me.lblR5CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR5CntPD1.Location = New System.Drawing.Point(442, 108)
        Me.lblR5CntPD1.Name = "lblR5CntPD1"
        Me.lblR5CntPD1.Size = New System.Drawing.Size(46, 30)
        Me.lblR5CntPD1.TabIndex = 102
        Me.lblR5CntPD1.Text = "999"
        Me.lblR5CntPD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txbR3CntPD1
        '
        Me.txbR3CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbR3CntPD1.Location = New System.Drawing.Point(274, 104)
        Me.txbR3CntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbR3CntPD1.Name = "txbR3CntPD1"
        Me.txbR3CntPD1.Size = New System.Drawing.Size(57, 38)
        Me.txbR3CntPD1.TabIndex = 99
        Me.txbR3CntPD1.Text = "0"
        Me.txbR3CntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR3CntPD1
        '
        Me.lblR3CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR3CntPD1.Location = New System.Drawing.Point(230, 108)
        Me.lblR3CntPD1.Name = "lblR3CntPD1"
        Me.lblR3CntPD1.Size = New System.Drawing.Size(46, 30)
        Me.lblR3CntPD1.TabIndex = 100
        Me.lblR3CntPD1.Text = "999"
        Me.lblR3CntPD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR4CntPD1
        '
        Me.lblR4CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR4CntPD1.Location = New System.Drawing.Point(336, 108)
        Me.lblR4CntPD1.Name = "lblR4CntPD1"
        Me.lblR4CntPD1.Size = New System.Drawing.Size(46, 30)
        Me.lblR4CntPD1.TabIndex = 98
        Me.lblR4CntPD1.Text = "999"
        Me.lblR4CntPD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR2CntPD1
        '
        Me.lblR2CntPD1.AutoSize = True
        Me.lblR2CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR2CntPD1.Location = New System.Drawing.Point(123, 108)
        Me.lblR2CntPD1.Name = "lblR2CntPD1"
        Me.lblR2CntPD1.Size = New System.Drawing.Size(53, 32)
        Me.lblR2CntPD1.TabIndex = 92
        Me.lblR2CntPD1.Text = "999"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label65.Location = New System.Drawing.Point(274, 58)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(68, 35)
        Me.Label65.TabIndex = 87
        Me.Label65.Text = "EYE"
        '
        'txbTotalCntPD1
        '
        Me.txbTotalCntPD1.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbTotalCntPD1.Location = New System.Drawing.Point(90, 4)
        Me.txbTotalCntPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbTotalCntPD1.Name = "txbTotalCntPD1"
        Me.txbTotalCntPD1.Size = New System.Drawing.Size(107, 42)
        Me.txbTotalCntPD1.TabIndex = 80
        Me.txbTotalCntPD1.Text = "0"
        Me.txbTotalCntPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label66.Location = New System.Drawing.Point(137, 58)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(70, 35)
        Me.Label66.TabIndex = 85
        Me.Label66.Text = "LUX"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label67.Location = New System.Drawing.Point(13, 10)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(93, 35)
        Me.Label67.TabIndex = 81
        Me.Label67.Text = "검사수"
        '
        'lblR1CntPD1
        '
        Me.lblR1CntPD1.AutoSize = True
        Me.lblR1CntPD1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblR1CntPD1.Location = New System.Drawing.Point(17, 108)
        Me.lblR1CntPD1.Name = "lblR1CntPD1"
        Me.lblR1CntPD1.Size = New System.Drawing.Size(53, 32)
        Me.lblR1CntPD1.TabIndex = 90
        Me.lblR1CntPD1.Text = "999"
        Me.lblR1CntPD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label69.Location = New System.Drawing.Point(1, 58)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(69, 35)
        Me.Label69.TabIndex = 83
        Me.Label69.Text = "PRO"
        '
        'lblCartridgePD1
        '
        Me.lblCartridgePD1.AutoSize = True
        Me.lblCartridgePD1.Font = New System.Drawing.Font("함초롬바탕", 44.25!, System.Drawing.FontStyle.Bold)
        Me.lblCartridgePD1.Location = New System.Drawing.Point(166, 304)
        Me.lblCartridgePD1.Name = "lblCartridgePD1"
        Me.lblCartridgePD1.Size = New System.Drawing.Size(328, 96)
        Me.lblCartridgePD1.TabIndex = 96
        Me.lblCartridgePD1.Text = "카트리지"
        Me.lblCartridgePD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRunPD1
        '
        Me.btnRunPD1.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRunPD1.Location = New System.Drawing.Point(586, 431)
        Me.btnRunPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRunPD1.Name = "btnRunPD1"
        Me.btnRunPD1.Size = New System.Drawing.Size(577, 198)
        Me.btnRunPD1.TabIndex = 94
        Me.btnRunPD1.Text = "실행"
        Me.btnRunPD1.UseVisualStyleBackColor = True
        '
        'lblCapacitorPD1
        '
        Me.lblCapacitorPD1.AutoSize = True
        Me.lblCapacitorPD1.Font = New System.Drawing.Font("함초롬바탕", 44.25!, System.Drawing.FontStyle.Bold)
        Me.lblCapacitorPD1.Location = New System.Drawing.Point(231, 170)
        Me.lblCapacitorPD1.Name = "lblCapacitorPD1"
        Me.lblCapacitorPD1.Size = New System.Drawing.Size(185, 96)
        Me.lblCapacitorPD1.TabIndex = 93
        Me.lblCapacitorPD1.Text = "C 값"
        '
        'lblGradePD1
        '
        Me.lblGradePD1.AutoSize = True
        Me.lblGradePD1.Font = New System.Drawing.Font("함초롬바탕", 44.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGradePD1.Location = New System.Drawing.Point(231, 36)
        Me.lblGradePD1.Name = "lblGradePD1"
        Me.lblGradePD1.Size = New System.Drawing.Size(184, 96)
        Me.lblGradePD1.TabIndex = 90
        Me.lblGradePD1.Text = "등급"
        '
        'txbCapacitorPD1
        '
        Me.txbCapacitorPD1.Font = New System.Drawing.Font("함초롬바탕", 50.25!, System.Drawing.FontStyle.Bold)
        Me.txbCapacitorPD1.Location = New System.Drawing.Point(464, 151)
        Me.txbCapacitorPD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbCapacitorPD1.Name = "txbCapacitorPD1"
        Me.txbCapacitorPD1.ReadOnly = True
        Me.txbCapacitorPD1.Size = New System.Drawing.Size(438, 116)
        Me.txbCapacitorPD1.TabIndex = 92
        Me.txbCapacitorPD1.Text = "대기"
        Me.txbCapacitorPD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbGradePD1
        '
        Me.txbGradePD1.Font = New System.Drawing.Font("함초롬바탕", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbGradePD1.Location = New System.Drawing.Point(464, 18)
        Me.txbGradePD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbGradePD1.Name = "txbGradePD1"
        Me.txbGradePD1.ReadOnly = True
        Me.txbGradePD1.Size = New System.Drawing.Size(438, 116)
        Me.txbGradePD1.TabIndex = 91
        Me.txbGradePD1.Text = "대기"
        Me.txbGradePD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ckbUseModelSelect
        '
        Me.ckbUseModelSelect.AutoSize = True
        Me.ckbUseModelSelect.Checked = True
        Me.ckbUseModelSelect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbUseModelSelect.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold)
        Me.ckbUseModelSelect.Location = New System.Drawing.Point(971, 332)
        Me.ckbUseModelSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ckbUseModelSelect.Name = "ckbUseModelSelect"
        Me.ckbUseModelSelect.Size = New System.Drawing.Size(188, 36)
        Me.ckbUseModelSelect.TabIndex = 105
        Me.ckbUseModelSelect.Text = "사양 선택 사용"
        Me.ckbUseModelSelect.UseVisualStyleBackColor = True
        Me.ckbUseModelSelect.Visible = False
        '
        'gpbCartType
        '
        Me.gpbCartType.Controls.Add(Me.pnlModelSelect)
        Me.gpbCartType.Controls.Add(Me.pnlTypeSelect)
        Me.gpbCartType.Controls.Add(Me.txbModelSelect)
        Me.gpbCartType.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gpbCartType.Location = New System.Drawing.Point(6, 34)
        Me.gpbCartType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbCartType.Name = "gpbCartType"
        Me.gpbCartType.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbCartType.Size = New System.Drawing.Size(309, 275)
        Me.gpbCartType.TabIndex = 106
        Me.gpbCartType.TabStop = False
        Me.gpbCartType.Text = "EYE 카트리지 모델 선택 설정"
        '
        'pnlModelSelect
        '
        Me.pnlModelSelect.Controls.Add(Me.rdbModelLux)
        Me.pnlModelSelect.Controls.Add(Me.rdbModelPro)
        Me.pnlModelSelect.Controls.Add(Me.Label53)

    End Sub

End Class
