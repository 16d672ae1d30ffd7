' Handles the dot-inspection step of the jig form and its option panels. A click on btnRunPD3
' either starts RunProcess or, once the button no longer reads "실행", validates the pass/fail
' choice, saves dot_mes, bumps and saves the PD4 counters, appends a CSV row and resets the panel.
' The cartridge and mode radio buttons send cartridge, depth and hertz settings through
' SetCartType, SetDepthType and SetHertzType unless the shared SkipJigCommand flag is set. When it
' is set, they blank dot_mes fields instead and clear the flag. Other handlers pick the
' capacitor-mat mode, toggle serial use and the step numbers it implies, cycle a forced grade,
' list printers and publish text over MQTT.
Imports uPLibrary.Networking.M2Mqtt


Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO
Imports JalleZa.MySqlModule

Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Step numbers copied into TeststepSet by OkNgTestStepSet: the 16–19 set applies when serial
    ''' use is off, the 21–24 set when it is on.
    ''' </summary>
    Private Enum TestStepList
        MAX_First_OK = 16
        MAX_First_NG = 17
        MAX_RE_OK = 18
        MAX_RE_NG = 19
        DUAL_First_OK = 21
        DUAL_First_NG = 22
        DUAL_RE_OK = 23
        DUAL_RE_NG = 24
    End Enum

    ''' <summary>
    ''' Members without a value count on from the one before, so PRO_EYE is 12, PRO_BODY 13, LUX_EYE
    ''' 22, LUX_BODY 23, ALPHA_EYE 42, ALPHA_BODY 43 and MAX_CART_TYPE 44.
    ''' </summary>
    Public Enum CART_TYPE
        CART_NONE = 0
        PRO_FACE = 11
        PRO_EYE
        PRO_BODY
        LUX_FACE = 21
        LUX_EYE
        LUX_BODY
        MAX_SET = 30
        ALPHA_FACE = 41
        ALPHA_EYE
        ALPHA_BODY
        MAX_CART_TYPE
    End Enum

    ''' <summary>
    ''' Holds the four step numbers that OkNgTestStepSet picks from TestStepList; the Short fields
    ''' take the enum values directly.
    ''' </summary>
    Public Structure TestStepValue
        Public First_Ok As Short
        Public First_Ng As Short
        Public Re_OK As Short
        Public RE_Ng As Short
    End Structure

    Public Structure PreCnt
        Public TotalCnt As Long
        Public OKCnt As Long
        Public NGCnt As Long
        Public ProCnt As Long
        Public LuxCnt As Long
        Public EyeCnt As Long
        Public R1Cnt As Long
        Public R2Cnt As Long
        Public R3Cnt As Long
        Public R4Cnt As Long
        Public R5Cnt As Long
        Public R6Cnt As Long
        Public R7Cnt As Long
        Public R8Cnt As Long
        Public R9Cnt As Long
        Public R10Cnt As Long
        Public ReTotalCnt As Long
        Public ReOkCnt As Long
        Public ReNgCnt As Long
    End Structure

    Private Delegate Sub PrintDelegate()

    ''' <summary>
    ''' Inspection record passed to SaveDotMeasure. result is set by the pass/fail radio buttons and
    ''' reason by the failure combo box. cartType, power and depth are blanked by the cartridge and
    ''' mode handlers when SkipJigCommand is set.
    ''' </summary>
    Public Structure DotMeasure
        Public reason As String
        Public result As String
        Public cartType As String
        Public depth As String
        Public power As String
    End Structure

    ''' <summary>
    ''' The same button serves two phases: while its text is "실행" it starts RunProcess, and with any
    ''' other text it commits the current inspection. Each failed check or save shows a message and
    ''' returns early, leaving the panel as it is so the operator can try again.
    ''' </summary>
    Private Sub btnRunPD3_Click(sender As Object, e As EventArgs) Handles btnRunPD3.Click
        If btnRunPD3.Text.Equals("실행") Then
            RunProcess()
        Else
            Try
                Dim pv_sn As String = txbPV_SN.Text
                Dim saveValue As Boolean

                ' Without a selection the reason keeps whatever dot_mes already holds; unchecking
                ' rdbDotFail clears it.
                If cboDotReason.SelectedIndex >= 0 Then
                    dot_mes.reason = cboDotReason.SelectedItem.ToString()
                End If

                ' 입력 유효성 검사 
                If pv_sn = "" Or pv_sn = "입력하세요!" Then
                    MsgBox("T/D SN 번호를 입력해주세요.")
                    Exit Sub
                End If
                ' A reason is required only while cboDotReason is enabled, which rdbDotFail turns
                ' on and rdbDotSuccess and ResetDotMeasureWindows turn off.
                If dot_mes.result = "" Or (cboDotReason.Enabled And dot_mes.reason = "") Then
                    MsgBox("검사 내용을 작성하세요" + vbNewLine)
                    Exit Sub
                End If

                ' 검사 데이터 DB 저장 
                saveValue = SaveDotMeasure(dot_mes, pv_sn)
                If saveValue = False Then
                    MsgBox("데이터 저장 중 오류가 발생했습니다.")
                    Exit Sub
                End If

                ' CountPD4 updates the in-memory counters before SavePD4 runs, so if that save
                ' fails the counters already include this unit and no CSV row is written.
                CountPD4()
                saveValue = SavePD4()
                If saveValue = False Then
                    MsgBox("수량 DB 저장 중 오류가 발생했습니다.")
                    Exit Sub
                Else
                    LoadTextPD4()
                End If

                ' CSV 저장 
                Dim resultValue As String
                ' Columns are date, time, total, OK, NG, grade counts 1 to 3, then capacitor counts
                ' 1 to 10. Reordering them changes the file layout.
                resultValue = getNowDate() & "," & getNowTime() _
                & "," & CntRegMesPD4.PD4_TotalCnt _
                & "," & CntRegMesPD4.PD4_OKCnt _
                & "," & CntRegMesPD4.PD4_NGCnt _
                & "," & CntRegMesPD4.PD4_GradeCnt(1) _
                & "," & CntRegMesPD4.PD4_GradeCnt(2) _
                & "," & CntRegMesPD4.PD4_GradeCnt(3) _
                & "," & CntRegMesPD4.PD4_CapCnt(1) _
                & "," & CntRegMesPD4.PD4_CapCnt(2) _
                & "," & CntRegMesPD4.PD4_CapCnt(3) _
                & "," & CntRegMesPD4.PD4_CapCnt(4) _
                & "," & CntRegMesPD4.PD4_CapCnt(5) _
                & "," & CntRegMesPD4.PD4_CapCnt(6) _
                & "," & CntRegMesPD4.PD4_CapCnt(7) _
                & "," & CntRegMesPD4.PD4_CapCnt(8) _
                & "," & CntRegMesPD4.PD4_CapCnt(9) _
                & "," & CntRegMesPD4.PD4_CapCnt(10)

                ' Reached only after both database saves succeed; an exception anywhere above is
                ' caught and shown as a generic message, which also skips the reset.
                Save_CSV(resultValue)

                ' Puts the button text back to "실행" so the next click starts a new measurement.
                ResetDotMeasureWindows()

            Catch ex As Exception
                MsgBox("실행 중 오류가 발생했습니다." + vbNewLine)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each capacitor radio button writes a fixed value into txbCapacitorPD3 when it becomes
    ''' checked: buttons 1 through 10 give 0, 22, 56, 82, 100, 120, 150, 180, 220 and 270. The
    ''' uncheck event leaves the text alone.
    ''' </summary>
    Private Sub rdbCapacitor1_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCapacitor1.CheckedChanged
        If rdbCapacitor1.Checked Then txbCapacitorPD3.Text = "0"
    End Sub

    Private Sub rdbCapacitor2_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCapacitor2.CheckedChanged
        If rdbCapacitor2.Checked Then txbCapacitorPD3.Text = "22"
    End Sub

    Private Sub rdbCapacitor3_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCapacitor3.CheckedChanged
        If rdbCapacitor3.Checked Then txbCapacitorPD3.Text = "56"
    End Sub

    Private Sub rdbCapacitor4_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCapacitor4.CheckedChanged
        If rdbCapacitor4.Checked Then txbCapacitorPD3.Text = "82"
    End Sub

    Private Sub rdbCapacitor5_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCapacitor5.CheckedChanged
        If rdbCapacitor5.Checked Then txbCapacitorPD3.Text = "100"
    End Sub

    Private Sub rdbCapacitor6_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCapacitor6.CheckedChanged
        If rdbCapacitor6.Checked Then txbCapacitorPD3.Text = "120"
    End Sub

    Private Sub rdbCapacitor7_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCapacitor7.CheckedChanged
        If rdbCapacitor7.Checked Then txbCapacitorPD3.Text = "150"
    End Sub

    Private Sub rdbCapacitor8_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCapacitor8.CheckedChanged
        If rdbCapacitor8.Checked Then txbCapacitorPD3.Text = "180"
    End Sub

    Private Sub rdbCapacitor9_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCapacitor9.CheckedChanged
        If rdbCapacitor9.Checked Then txbCapacitorPD3.Text = "220"
    End Sub

    Private Sub rdbCapacitor10_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCapacitor10.CheckedChanged
        If rdbCapacitor10.Checked Then txbCapacitorPD3.Text = "270"
    End Sub

    Private Sub txbPV_Freq_TextChanged(sender As Object, e As EventArgs) Handles txbPV_Freq.TextChanged
        ' Mirrors the frequency into the grade box only while automatic measurement is off and
        ' DevNum is 4; otherwise the grade box keeps its own value.
        If Not chbAutoMeasure.Checked And DevNum = 4 Then txbGradePD3.Text = txbPV_Freq.Text
    End Sub

    ''' <summary>
    ''' Focus is moved to gpbProduct3 so keyboard input does not stay in this box; that group's
    ''' GotFocus handler then sends focus on to txbPV_SN when automatic measurement is checked.
    ''' </summary>
    Private Sub txbGradePD3_GotFocus(sender As Object, e As EventArgs) Handles txbGradePD3.GotFocus
        gpbProduct3.Focus()
    End Sub

    Private Sub txbCapacitorPD3_GotFocus(sender As Object, e As EventArgs) Handles txbCapacitorPD3.GotFocus
        gpbProduct3.Focus()
    End Sub

    ''' <summary>
    ''' Face cartridge: relabels the three mode buttons as 3.0, 4.5 and Dual with the first one
    ''' selected, then sends cartridge type 2. The handler has no Checked test, so it also runs when
    ''' rdbFace is unchecked.
    ''' </summary>
    Private Sub rdbFace_CheckedChanged(sender As Object, e As EventArgs) Handles rdbFace.CheckedChanged
        lblMode.Text = "모드"
        ' Changing rdbMode1.Checked raises rdbMode1_CheckedChanged right away, and that handler
        ' clears SkipJigCommand before the check below reads it.
        rdbMode1.Checked = True
        rdbMode1.Text = "3.0"
        rdbMode1.Refresh()
        rdbMode2.Checked = False
        rdbMode2.Text = "4.5"
        rdbMode2.Refresh()
        rdbMode3.Checked = False
        rdbMode3.Text = "Dual"
        rdbMode3.Refresh()
        ' SkipJigCommand skips the cartridge call once and blanks dot_mes instead. The flag is
        ' cleared afterwards, so it only affects the next change. SetCartType returns True on
        ' failure.
        If Not SkipJigCommand Then
            If SetCartType(2) Then MsgBox("카트리지 정보 설정 실패.")
        Else
            With dot_mes
                .cartType = ""
                .power = ""
                .depth = ""
            End With
        End If
        SkipJigCommand = False
        ' With barcode use on, focus returns to the serial box so the next scan lands there.
        If chbUseBarcode.Checked Then txbPV_SN.Focus()
    End Sub

    ''' <summary>
    ''' Eye cartridge: mode buttons become 1Hz, 2Hz and 3Hz with 3Hz selected, and cartridge type 1
    ''' is sent. If rdbMode3 was not already checked, checking it runs its handler first, which
    ''' clears SkipJigCommand before the test below.
    ''' </summary>
    Private Sub rdbEye_CheckedChanged(sender As Object, e As EventArgs) Handles rdbEye.CheckedChanged
        lblMode.Text = "속도"
        rdbMode1.Checked = False
        rdbMode1.Text = "1Hz"
        rdbMode1.Refresh()
        rdbMode2.Checked = False
        rdbMode2.Text = "2Hz"
        rdbMode2.Refresh()
        rdbMode3.Checked = True
        rdbMode3.Text = "3Hz"
        rdbMode3.Refresh()
        If Not SkipJigCommand Then
            If SetCartType(1) Then MsgBox("카트리지 정보 설정 실패.")
        Else
            With dot_mes
                .cartType = ""
                .power = ""
                .depth = ""
            End With
        End If
        SkipJigCommand = False
        If chbUseBarcode.Checked Then txbPV_SN.Focus()
    End Sub

    Private Sub gpbProduct3_GotFocus(sender As Object, e As EventArgs) Handles gpbProduct3.GotFocus
        If chbAutoMeasure.Checked Then txbPV_SN.Focus()
    End Sub

    ''' <summary>
    ''' Mode 1 is 3.0 on a face cartridge, sent as depth type 2, and 1Hz on an eye cartridge, sent
    ''' as hertz type 1. With neither cartridge checked nothing is sent, but SkipJigCommand is still
    ''' cleared.
    ''' </summary>
    Private Sub rdbMode1_CheckedChanged(sender As Object, e As EventArgs) Handles rdbMode1.CheckedChanged
        If Not SkipJigCommand Then
            If rdbFace.Checked Then
                If SetDepthType(2) Then MsgBox("카트리지 정보 설정 실패.")
            ElseIf rdbEye.Checked Then
                If SetHertzType(1) Then MsgBox("카트리지 정보 설정 실패.")
            End If
        Else
            dot_mes.depth = ""
            dot_mes.power = ""
        End If
        ' Clearing here means one setting of SkipJigCommand covers only the first handler that
        ' reads it.
        SkipJigCommand = False
        txbPV_SN.Focus()
    End Sub

    ''' <summary>
    ''' Mode 2: 4.5 maps to depth type 3 and 2Hz to hertz type 2.
    ''' </summary>
    Private Sub rdbMode2_CheckedChanged(sender As Object, e As EventArgs) Handles rdbMode2.CheckedChanged
        If Not SkipJigCommand Then
            If rdbFace.Checked Then
                If SetDepthType(3) Then MsgBox("카트리지 정보 설정 실패.")
            ElseIf rdbEye.Checked Then
                If SetHertzType(2) Then MsgBox("카트리지 정보 설정 실패.")
            End If
        Else
            dot_mes.depth = ""
            dot_mes.power = ""
        End If
        SkipJigCommand = False
        txbPV_SN.Focus()
    End Sub

    ''' <summary>
    ''' Mode 3: Dual maps to depth type 1 and 3Hz to hertz type 3, so depth numbers do not follow
    ''' button order.
    ''' </summary>
    Private Sub rdbMode3_CheckedChanged(sender As Object, e As EventArgs) Handles rdbMode3.CheckedChanged
        If Not SkipJigCommand Then
            If rdbFace.Checked Then
                If SetDepthType(1) Then MsgBox("카트리지 정보 설정 실패.")
            ElseIf rdbEye.Checked Then
                If SetHertzType(3) Then MsgBox("카트리지 정보 설정 실패.")
            End If
        Else
            dot_mes.depth = ""
            dot_mes.power = ""
        End If
        SkipJigCommand = False
        txbPV_SN.Focus()
    End Sub

    ''' <summary>
    ''' Any change to the text, including one made from code, turns it red.
    ''' </summary>
    Private Sub txbMotorOnTime_TextChanged(sender As Object, e As EventArgs) Handles txbMotorOnTime.TextChanged
        txbMotorOnTime.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Loads ten readings from the text boxes into MeasureValue(1) to MeasureValue(10), then grades
    ''' the reading at the index held in MeasureValue(0). CDbl throws on a non-numeric box, which
    ''' ends the handler before any grade is shown.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RegMeasure.MeasureValue = New Double(11) {}
        Dim i As Integer = 0
        Do
            i += 1
        Loop While i <= RELAY_NUM.RL10
        RegMeasure.MeasureValue(0) = 0
        RegMeasure.MeasureValue(1) = CDbl(TextBox2.Text)
        RegMeasure.MeasureValue(2) = CDbl(TextBox27.Text)
        RegMeasure.MeasureValue(3) = CDbl(TextBox26.Text)
        RegMeasure.MeasureValue(4) = CDbl(TextBox25.Text)
        RegMeasure.MeasureValue(5) = CDbl(TextBox24.Text)
        RegMeasure.MeasureValue(6) = CDbl(TextBox23.Text)
        RegMeasure.MeasureValue(7) = CDbl(TextBox22.Text)
        RegMeasure.MeasureValue(8) = CDbl(TextBox21.Text)
        RegMeasure.MeasureValue(9) = CDbl(TextBox20.Text)
        RegMeasure.MeasureValue(10) = CDbl(TextBox19.Text)

        ' Index 0 holds a relay number used as an index into the same array; 0 gives NG and OVER.
        ' Otherwise the reading at that index is tested against ProMIN, then LuxMIN, then EyeMIN,
        ' and the first threshold it reaches sets the grade.
        If RegMeasure.MeasureValue(0) = 0 Then
            RegMeasure.MeasureOkNg = "NG"
            RegMeasure.MeasureGrade = "OVER"
            txbGrade.Text = RegMeasure.MeasureGrade
            RegMeasure.MeasureValue(0) = 0
            txbGrade.BackColor = Color.Red
        ElseIf RegMeasure.MeasureValue(CInt(RegMeasure.MeasureValue(0))) >= ProMIN Then
            RegMeasure.MeasureOkNg = "OK"
            RegMeasure.MeasureGrade = "PRO"
            txbGrade.Text = RegMeasure.MeasureGrade
            txbGrade.BackColor = Color.Green
        ElseIf RegMeasure.MeasureValue(CInt(RegMeasure.MeasureValue(0))) >= LuxMIN Then
            RegMeasure.MeasureOkNg = "OK"
            RegMeasure.MeasureGrade = "LUX"
            txbGrade.Text = RegMeasure.MeasureGrade
            txbGrade.BackColor = Color.Green
        ElseIf RegMeasure.MeasureValue(CInt(RegMeasure.MeasureValue(0))) >= EyeMIN Then
            RegMeasure.MeasureOkNg = "OK"
            RegMeasure.MeasureGrade = "EYE"
            txbGrade.Text = RegMeasure.MeasureGrade
            txbGrade.BackColor = Color.Green
        Else
            RegMeasure.MeasureOkNg = "NG"
            RegMeasure.MeasureGrade = "UNDER"
            txbGrade.Text = RegMeasure.MeasureGrade
            ' The UNDER branch also zeroes the index, so the capacitor lookup below reads
            ' RELAY_C(0) and paints the box red.
            RegMeasure.MeasureValue(0) = 0
            txbGrade.BackColor = Color.Red
        End If
        txbGrade.Refresh()

        ' Reads RELAY_C at the graded index; an OK grade at index 3, for example, shows RELAY_C(3)
        ' on a green background.
        RegMeasure.MeasureCapacitor = RELAY_C(CInt(RegMeasure.MeasureValue(0)))
        txbCapacitor.Text = RegMeasure.MeasureCapacitor
        If RegMeasure.MeasureValue(0) <> 0 Then
            txbCapacitor.BackColor = Color.Green
        Else
            txbCapacitor.BackColor = Color.Red
        End If
        txbCapacitor.Refresh()
    End Sub

    ''' <summary>
    ''' The first click switches to calibration mode, showing the command window and relabelling
    ''' btnRunIQC; later clicks skip that part. Each click runs RunProcess with frequency 7000 and
    ''' serial DITTEST, then sets the frequency box to N/A and enlarges the command window to
    ''' 505×380 at (513, 21).
    ''' </summary>
    Private Sub btnCal_Click(sender As Object, e As EventArgs) Handles btnCal.Click
        If Not CalModeOn Then
            CalModeOn = True
            txbCmdWindow.Visible = True
            gbTestWindow.Visible = False
            btnRunIQC.Enabled = True
            btnRunIQC.Text = "완료"
        End If
        txbPV_Freq.Text = "7000"
        RegMeasure.MeasurePV_SN = "DITTEST"
        RunProcess()
        btnRunIQC.Enabled = True
        txbPV_Freq.Text = "N/A"
        resizeCmdWindow(505, 380, 513, 21)
    End Sub

    ''' <summary>
    ''' Lists installed printers in sorted order, numbered from 1. rowValues is reused for every row
    ''' because Rows.Add copies its values into the cells of the new row.
    ''' </summary>
    Private Sub btPrintref_Click(sender As Object, e As EventArgs) Handles btPrintref.Click
        Dim rowValues(1) As String
        Dim printers As New ArrayList(PrinterSettings.InstalledPrinters)
        printers.Sort()
        dgvPrinter.Rows.Clear()
        For i As Integer = 0 To printers.Count - 1
            rowValues(0) = CStr(i + 1)
            rowValues(1) = printers(i).ToString()
            dgvPrinter.Rows.Add(rowValues)
        Next
    End Sub

    ''' <summary>
    ''' Copies the name in column 1 of the first selected printer row; with no selection nothing
    ''' changes.
    ''' </summary>
    Private Sub btnName1_Click(sender As Object, e As EventArgs) Handles btnName1.Click
        If dgvPrinter.SelectedRows.Count = 0 Then Exit Sub
        Dim selRow As DataGridViewRow = dgvPrinter.SelectedRows(0)
        Dim printerName As String = selRow.Cells(1).Value.ToString()
        txbPrintApply.Text = printerName
    End Sub

    Private Sub btnLabel1_Click(sender As Object, e As EventArgs) Handles btnLabel1.Click
        ' openfile returns "fail" on cancel, which leaves the current label path unchanged.
        Dim labelPath As String = openfile()
        If labelPath <> "fail" Then txbLabel1.Text = labelPath
    End Sub

    ''' <summary>
    ''' Shows a dialog limited to .lbx files and returns the chosen path, or the string "fail" when
    ''' the dialog is not confirmed with OK.
    ''' </summary>
    Private Function openfile() As String
        Dim dlg As New OpenFileDialog()
        dlg.Title = "라벨 파일 주소 불러오기"
        dlg.FileName = ""
        dlg.Filter = "라벨 파일(*.lbx) | *.lbx"
        Dim dlgResult As DialogResult = dlg.ShowDialog()
        If dlgResult = DialogResult.OK Then
            Return dlg.FileName
        Else
            Return "fail"
        End If
    End Function

    ''' <summary>
    ''' Publishes loadText to mqttTopic only when it has a non-space character, the client exists
    ''' and is connected, and the topic is non-empty; each failing condition shows its own message.
    ''' Text is encoded with Encoding.Default and sent at QoS 0 without the retain flag.
    ''' </summary>
    Private Sub Mqtt_DataSend(loadText As String)
        Try
            If loadText.Replace(" ", "") = "" Then
                MsgBox("저장할 데이터가 존재하지 않습니다. 데이터를 확인하여 주십시오.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            If MQTClient IsNot Nothing AndAlso MQTClient.IsConnected Then
                If mqttTopic.Length <> 0 Then
                    Try
                        Dim qosLevel As Byte = 0
                        MQTClient.Publish(mqttTopic, System.Text.Encoding.Default.GetBytes(loadText), qosLevel, False)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End Try
                Else
                    MsgBox("토픽을 지정하지 않았습니다. 토픽을 지정하여 주십시오.", MsgBoxStyle.Exclamation)
                End If
            Else
                MsgBox("Broker 호스트와 연결되지 않았습니다. 호스트와 연결하여 주십시오.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The End statement stops the whole process as soon as the form starts closing.
    ''' </summary>
    Private Sub frmTD_JIG_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    ''' <summary>
    ''' Double-clicking the clock label shows the configured MQTT broker and topic.
    ''' </summary>
    Private Sub lblTime_DoubleClick(sender As Object, e As EventArgs) Handles lblTime.DoubleClick
        MsgBox("MQTT 정보" & vbNewLine & "MQTT Broker : " & mqttBroker & vbNewLine & "MQTT Topic : " & mqttTopic & vbNewLine & "WELNODEX VER 3.2.2", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Five-capacitor mode turns serial off and keeps the grade button disabled. It also resets
    ''' GradeStop and ForcedGrade so the grade cycle starts from PRO.
    ''' </summary>
    Private Sub rdbCmat_5_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCmat_5.CheckedChanged
        If rdbCmat_5.Checked Then
            nudmat_1.Enabled = True
            nudmat_2.Enabled = True
            nudmat_3.Enabled = True
            nudmat_4.Enabled = True
            nudmat_5.Enabled = True
            ' If the box was checked, clearing it raises ckbSerialUse_CheckedChanged, which calls
            ' OkNgTestStepSet and switches TeststepSet to the 16–19 step set.
            ckbSerialUse.Checked = False
            ckbSerialUse.Enabled = False
            btnGradeStop.Enabled = False
            gbDSMode.Enabled = False
            ' 3 Mod 3 is 0, so after the next btnGradeStop click GradeStop is 4, and 4 Mod 3 = 1
            ' selects PRO.
            GradeStop = 3
            ForcedGrade = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Ten-capacitor mode locks the five mat inputs and turns serial on. Setting the check raises
    ''' ckbSerialUse_CheckedChanged, which opens the port if it is closed and selects the 21–24 step
    ''' set. GradeStop and ForcedGrade are left as they were.
    ''' </summary>
    Private Sub rdbCmat_10_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCmat_10.CheckedChanged
        If rdbCmat_10.Checked Then
            nudmat_1.Enabled = False
            nudmat_2.Enabled = False
            nudmat_3.Enabled = False
            nudmat_4.Enabled = False
            nudmat_5.Enabled = False
            ckbSerialUse.Checked = True
            ckbSerialUse.Enabled = True
            If ckbSerialUse.Checked Then
                btnGradeStop.Enabled = True
                gbDSMode.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each click advances GradeStop and acts on its remainder: 1 forces PRO, 2 forces EYE and 0
    ''' clears the forced grade. Starting from 3, clicks give 4 → PRO, 5 → EYE, 6 → reset.
    ''' </summary>
    Private Sub btnGradeStop_Click(sender As Object, e As EventArgs) Handles btnGradeStop.Click
        GradeStop += 1
        If GradeStop Mod 3 = 2 Then
            gradeChange("EYE")
        ElseIf GradeStop Mod 3 = 1 Then
            gradeChange("PRO")
        Else
            gradeReset()
        End If
    End Sub

    ''' <summary>
    ''' Stores the forced grade in ForcedGrade and shows it on a green background in txbGradePD1.
    ''' </summary>
    Private Sub gradeChange(typeName As String)
        ForcedGrade = typeName
        txbGradePD1.BackColor = Color.Green
        txbGradePD1.Text = ForcedGrade
        txbGradePD1.Refresh()
    End Sub

    ''' <summary>
    ''' Clears ForcedGrade and returns txbGradePD1 to the default colour with the "대기" text.
    ''' </summary>
    Private Sub gradeReset()
        ForcedGrade = String.Empty
        txbGradePD1.BackColor = Control.DefaultBackColor
        txbGradePD1.Text = "대기"
        txbGradePD1.Refresh()
    End Sub

    ''' <summary>
    ''' Checking opens the serial port if it is closed; unchecking does not close it. The step set
    ''' is recomputed in both cases.
    ''' </summary>
    Private Sub ckbSerialUse_CheckedChanged(sender As Object, e As EventArgs) Handles ckbSerialUse.CheckedChanged
        If ckbSerialUse.Checked Then
            If Not cmdSerialPort.IsOpen Then OpenSerial()
        End If
        OkNgTestStepSet()
    End Sub

    ''' <summary>
    ''' With serial off, TeststepSet becomes 16, 17, 18, 19 and the grade controls are disabled.
    ''' With serial on, it becomes 21, 22, 23, 24 and they are enabled.
    ''' </summary>
    Private Sub OkNgTestStepSet()
        If Not ckbSerialUse.Checked Then
            TeststepSet.First_Ok = TestStepList.MAX_First_OK
            TeststepSet.First_Ng = TestStepList.MAX_First_NG
            TeststepSet.Re_OK = TestStepList.MAX_RE_OK
            TeststepSet.RE_Ng = TestStepList.MAX_RE_NG
            gbDSMode.Enabled = False
            btnGradeStop.Enabled = False
        Else
            TeststepSet.First_Ok = TestStepList.DUAL_First_OK
            TeststepSet.First_Ng = TestStepList.DUAL_First_NG
            TeststepSet.Re_OK = TestStepList.DUAL_RE_OK
            TeststepSet.RE_Ng = TestStepList.DUAL_RE_NG
            gbDSMode.Enabled = True
            btnGradeStop.Enabled = True
        End If
    End Sub

    Private Sub resizeCmdWindow(width As Integer, height As Integer, left As Integer, top As Integer)
        txbCmdWindow.Width = width
        txbCmdWindow.Height = height
        txbCmdWindow.Left = left
        txbCmdWindow.Top = top
    End Sub

    ''' <summary>
    ''' Shows the command window at the smaller 505×200 size at (513, 200), unlike the 505×380 used
    ''' after calibration, and brings it in front of the other controls.
    ''' </summary>
    Private Sub showCmdWindow()
        resizeCmdWindow(505, 200, 513, 200)
        txbCmdWindow.BringToFront()
        txbCmdWindow.Visible = True
    End Sub

    ''' <summary>
    ''' Sets both dot_mes.result, which SaveDotMeasure stores, and RegMeasure.MeasureOkNg, which
    ''' CountPD4 counts. A pass disables the reason box, so btnRunPD3 no longer asks for a reason.
    ''' </summary>
    Private Sub rdbDotSuccess_CheckedChanged(sender As Object, e As EventArgs) Handles rdbDotSuccess.CheckedChanged
        If rdbDotSuccess.Checked Then
            dot_mes.result = "양품"
            RegMeasure.MeasureOkNg = "OK"
            rdbDotSuccess.ForeColor = Color.Green
            rdbDotFail.ForeColor = Color.Black
            cboDotReason.Enabled = False
        Else
            dot_mes.result = ""
        End If
    End Sub

    ''' <summary>
    ''' Unchecking clears the result, the combo selection and dot_mes.reason, so the reason from
    ''' this failure is not carried into the next save.
    ''' </summary>
    Private Sub rdbDotFail_CheckedChanged(sender As Object, e As EventArgs) Handles rdbDotFail.CheckedChanged
        If rdbDotFail.Checked Then
            dot_mes.result = "불량"
            RegMeasure.MeasureOkNg = "NG"
            rdbDotFail.ForeColor = Color.Red
            rdbDotSuccess.ForeColor = Color.Black
            cboDotReason.Enabled = True
        Else
            dot_mes.result = ""
            cboDotReason.SelectedIndex = -1
            cboDotReason.Text = "===실패 이유 선택==="
            dot_mes.reason = ""
        End If
    End Sub

    ''' <summary>
    ''' Adds one unit to the PD4 totals: OK or NG from MeasureOkNg, one grade bucket chosen by
    ''' GradeToValue, and the capacitor bucket whose RELAY_C value matches MeasureCapacitor. Only
    ''' the first matching relay from RL1 to RL10 is counted; with no match, no capacitor bucket
    ''' changes.
    ''' </summary>
    Private Sub CountPD4()
        Dim gradeValue, relayNum As Integer
        CntRegMesPD4.PD4_TotalCnt += 1
        If RegMeasure.MeasureOkNg = "OK" Then
            CntRegMesPD4.PD4_OKCnt += 1
        Else
            CntRegMesPD4.PD4_NGCnt += 1
        End If

        gradeValue = GradeToValue(RegMeasure.MeasureGrade)
        CntRegMesPD4.PD4_GradeCnt(gradeValue) += 1

        For relayNum = RELAY_NUM.RL1 To RELAY_NUM.RL10
            If RegMeasure.MeasureCapacitor = RELAY_C(relayNum) Then
                CntRegMesPD4.PD4_CapCnt(relayNum) += 1
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Unchecking the radio buttons in pnlMeasureSelect raises their CheckedChanged handlers, which
    ''' clear dot_mes.result and, for a failure, the reason. The panel is then hidden, and the
    ''' button text and form title return to the run state.
    ''' </summary>
    Private Sub ResetDotMeasureWindows()
        cboDotReason.Text = "===실패 이유 선택==="
        cboDotReason.Enabled = False

        For Each rdb As RadioButton In pnlMeasureSelect.Controls
            If TypeOf rdb Is RadioButton Then
                rdb.Checked = False
            End If
        Next

        gpbProductDotMeasure.Visible = False
        btnRunPD3.Text = "실행"
        Text = Title_Text & " (도트 검사 공정)"
    End Sub

    Private Sub cboDotReason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDotReason.SelectedIndexChanged

    End Sub

End Class
