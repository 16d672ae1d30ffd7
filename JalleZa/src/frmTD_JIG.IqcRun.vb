' Runs one incoming-inspection measurement on the jig form, and holds helpers that write identity
' data to a cartridge and record its state in the database. RunProcessIQC checks the serial,
' drives the scope through DoCommand and fires shots through the relays. It then grades the
' selected channel current and stores the result in the database, a CSV line and an MQTT message.
' The cartridge helpers share the form fields tmpCmdMessage and cmdMessage, send one bracketed
' text command ending in CR LF, and judge the reply from PollingReceiveData. The SetWrite helpers,
' SetPV_SN and UploadDB_PD1 return True on a mismatch or error and False on success, so callers
' must test for True to detect a problem.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Threading
Imports System
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Management
Imports MySql.Data.MySqlClient
Imports uPLibrary.Networking.M2Mqtt
Imports uPLibrary.Networking.M2Mqtt.Messages


Imports System.Security.Permissions
Imports System.Timers
Imports System.Drawing.Printing


Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Measures in two passes that share IQCRefCurrent. Dummy shots with all relays on set a
    ''' reference current, then each relay in MeasureRelays is fired and its reading must stay near
    ''' the last accepted reading. Each scope or reading failure sets ErrFlag, and inside a loop it
    ''' also leaves that loop. The button is disabled during the run and re-enabled on every exit
    ''' path, including both Catch blocks.
    ''' </summary>
    Private Sub RunProcessIQC()
        Try
            Dim ErrFlag As Boolean = False

            Dim passed As Boolean
            Dim strMes, strData As String
            Dim tmpData As String
            Dim tmpVal As String
            Dim tmpTimer As Double
            Dim tmpDelay As Double 'ms
            Dim dummyReading As Double

            ' The run goes ahead when the serial has the expected length and a DIT or J prefix,
            ' when automatic measurement is off (then the serial is not checked at all), or in
            ' calibration mode with a frequency entered. Otherwise the Else branch only shows a
            ' prompt.
            If (Len(RegMeasure.MeasurePV_SN) = InputCntVal And (Mid(RegMeasure.MeasurePV_SN, 1, 3) = "DIT" Or Mid(RegMeasure.MeasurePV_SN, 1, 1) = "J")) Or chbAutoMeasure.Checked = False Or
                (CalModeOn = True And txbPV_Freq.Text <> "N/A" And txbPV_Freq.Text <> "") Then ' 봉인형식은 T/D 1번만 사용하면 되므로 제외

                If Mid(RegMeasure.MeasurePV_SN, 1, 3) = "DIT" Then
                    IQCValueStandard(True)
                Else
                    IQCValueStandard(False)
                End If

                cmdDisplay("Start measurement.")

                SetDefaultText()
                txbGrade.BackColor = DefaultBackColor
                txbGrade.Text = "측정중"
                txbGrade.Refresh()
                txbCapacitor.BackColor = DefaultBackColor
                txbCapacitor.Text = "측정중"
                txbCapacitor.Refresh()
                btnRunIQC.Enabled = False
                btnRunIQC.Refresh()

                ' MeasureTime(MeasSTART) marks the start; the later MeasureTime(MeasEND) returns
                ' the elapsed milliseconds written to the log.
                MeasureTime(MeasSTART) 'Start Set

                ' SetBeep returns True when the beeper command fails; the run is then abandoned
                ' before the scope is touched, and the result boxes go back to the idle text.
                If SetBeep(SoundStart) Then  ' Error
                    txbGrade.BackColor = DefaultBackColor
                    txbGrade.Text = "대기"
                    txbGrade.Refresh()
                    txbCapacitor.BackColor = DefaultBackColor
                    txbCapacitor.Text = "대기"
                    txbCapacitor.Refresh()
                    txbRun.Text = "통신 에러"
                    txbRun.BackColor = Color.Red
                    txbRun.Refresh()
                    btnRunIQC.Enabled = True
                    btnRunIQC.Refresh()
                    Exit Sub
                Else
                End If

                myScope.IO.Clear()
                ' The timeout comes from the text box through Val, so non-numeric text gives 0.
                myScope.IO.Timeout = Val(txbTimeout.Text)

                ' DoCommand returns the literal "Fail" on error, and every scope step below checks
                ' for that string.
                tmpData = DoCommand("*CLS") 'Set 명령어

                If tmpData = "Fail" Then
                    ErrFlag = True

                    If ShowDetailLog = True Then
                        txbRun.Text = "Scope Error 01"
                        txbRun.BackColor = Color.Red
                        txbRun.Refresh()
                    End If

                Else

                    If ShowDetailLog = True Then cmdDisplay("Scope clear complete")

                    SetFrequency(txbPV_Freq.Text)
                    If ShowDetailLog = True Then cmdDisplay("Frequency : " & txbPV_Freq.Text & " kHz")

                    ' A value of 0 means no reference current exists yet; the dummy loop treats an
                    ' out-of-tolerance reading as the first reference only while it is 0.
                    IQCRefCurrent = 0 'IQC 

                    SetRelay(1, 1) 'All On
                    ' With a count of 0 or less the dummy loop does not run, and the relay sweep
                    ' then compares its first reading against a reference of 0.
                    Dim dummyShotCount As Double = Val(txbIQC_DummyShotCnt.Text)

                    For cntVal = 1 To dummyShotCount
                        If ShowDetailLog = True Then cmdDisplay("Run dummy measure sequence[" & cntVal & "]")

                        tmpData = DoCommand(":Single")

                        If tmpData = "Fail" Then

                            ErrFlag = True
                            If ShowDetailLog = True Then cmdDisplay("Trigger set failure")

                            If ShowDetailLog = True Then
                                txbRun.Text = "Scope Error 02"
                                txbRun.BackColor = Color.Red
                                txbRun.Refresh()
                            End If

                            Exit For
                        End If

                        If ShowDetailLog = True Then cmdDisplay("Waiting for trigger")
                        If ShowDetailLog = True Then cmdDisplay("Run dummy shot[" & txbOntime.Text & " ms]")

                        RunShot(txbOntime.Text)
                        PollingReceiveData(300) 'Timeout : 300ms

                        ' Waits the on-time plus 50 ms before RunMeasure fetches the scope
                        ' reading. Example: an on-time of 100 gives DelayMs(150).
                        tmpDelay = Val(txbOntime.Text) + 50
                        DelayMs(tmpDelay)

                        tmpVal = RunMeasure()   'Measure

                        If tmpVal = "Fail" Then

                            ErrFlag = True
                            txbRun.Text = "Scope Error 03"
                            txbRun.BackColor = Color.Red
                            txbRun.Refresh()

                            If ShowDetailLog = True Then cmdDisplay("Trigger failure")
                            Exit For

                        Else

                            dummyReading = Val(tmpVal)

                            ' A reading below the minimum current fails the run at once, whatever
                            ' the reference is.
                            If dummyReading < Val(txbMinValue.Text) Then

                                ErrFlag = True
                                txbRun.Text = "최소전류미달"
                                txbRun.BackColor = Color.Red
                                txbRun.Refresh()
                                Exit For

                            ElseIf Math.Abs(dummyReading - IQCRefCurrent) < Val(txbValueError.Text) Then
                                '정상대역 조건을 성립한다면...
                                IQCRefCurrent = dummyReading

                            Else
                                ' Out-of-tolerance readings are forgiven only while no reference
                                ' exists. Example with tolerance 0.5: readings 3.0 then 3.2 give a
                                ' reference of 3.0 then 3.2 (difference 0.2). A next reading of
                                ' 3.9 differs by 0.7 and fails as a connection fault. Because the
                                ' reference is chained, slow drift passes but a single jump does
                                ' not.
                                If IQCRefCurrent = 0 Then '첫 측정 상수
                                    IQCRefCurrent = dummyReading
                                Else '연속측정간 이상상수
                                    ErrFlag = True
                                    txbRun.Text = "연결불량"
                                    txbRun.BackColor = Color.Red
                                    txbRun.Refresh()
                                    Exit For
                                End If
                            End If

                            cmdDisplay("Measurement[D" & cntVal & "] : " & Format(dummyReading, "0.000") & " A")

                            ' The pause between shots comes from txbMeasureDelay and is applied
                            ' only after an accepted reading.
                            tmpDelay = Val(txbMeasureDelay.Text)

                            DelayMs(tmpDelay)
                        End If
                    Next

                    '둔탁측정

                    ' 데이터 전체 초기화
                    ResetRegMeasureValue()

                    ' Index 0 of MeasureRelays is skipped. Each reading is stored under its relay
                    ' number MeasureRelays(cntVal), not under cntVal.
                    For cntVal = 1 To MeasureRelays.Length - 1
                        If ShowDetailLog = True Then cmdDisplay("Run measure sequence[" & cntVal & "]")

                        SetRelay(MeasureRelays(cntVal), 1)
                        If ShowDetailLog = True Then cmdDisplay("Turn on relay[" & cntVal & "]")

                        tmpData = DoCommand(":Single")

                        If tmpData = "Fail" Then

                            ErrFlag = True
                            txbRun.Text = "Scope Error 04"
                            txbRun.BackColor = Color.Red
                            txbRun.Refresh()
                            If ShowDetailLog = True Then cmdDisplay("Trigger set failure")

                            Exit For

                        End If

                        If ShowDetailLog = True Then cmdDisplay("Waiting for trigger")
                        If ShowDetailLog = True Then cmdDisplay("Run shot[" & txbOntime.Text & " ms]")

                        RunShot(txbOntime.Text)
                        PollingReceiveData(300) 'Timeout : 300ms

                        tmpDelay = Val(txbOntime.Text) + 50
                        DelayMs(tmpDelay)

                        tmpVal = RunMeasure()   'Measure

                        If tmpVal = "Fail" Then

                            ErrFlag = True
                            txbRun.Text = "Scope Error 03"
                            txbRun.BackColor = Color.Red
                            txbRun.Refresh()

                            If ShowDetailLog = True Then cmdDisplay("Trigger failure")
                            Exit For

                        Else

                            ' MeasureValue needs room for the largest relay number in
                            ' MeasureRelays; the CSV line below reads slots 1 to 10.
                            RegMeasure.MeasureValue(MeasureRelays(cntVal)) = Val(tmpVal)

                            If RegMeasure.MeasureValue(MeasureRelays(cntVal)) < Val(txbMinValue.Text) Then

                                ErrFlag = True
                                txbRun.Text = "최소전류미달"
                                txbRun.BackColor = Color.Red
                                txbRun.Refresh()
                                Exit For

                            ElseIf Math.Abs(RegMeasure.MeasureValue(MeasureRelays(cntVal)) - IQCRefCurrent) < Val(txbValueError.Text) Then
                                ' IQC 값에 비해 Error 미세 
                                IQCRefCurrent = RegMeasure.MeasureValue(MeasureRelays(cntVal))

                            Else
                                ' Unlike the dummy pass, there is no first-reading exception here.
                                ' The reference carried over from the dummy shots must already be
                                ' close. Example: reference 3.2 with tolerance 0.5 accepts only
                                ' readings strictly between 2.7 and 3.7.
                                ErrFlag = True
                                txbRun.Text = "연결불량"
                                txbRun.BackColor = Color.Red
                                txbRun.Refresh()
                                Exit For
                            End If
                            ' The log label uses the loop position, while the value comes from the
                            ' relay-number slot.
                            cmdDisplay("Measurement[R" & cntVal & "] : " & Format(RegMeasure.MeasureValue(MeasureRelays(cntVal)), "0.000") & " A")

                            tmpDelay = Val(txbMeasureDelay.Text)
                            DelayMs(tmpDelay)
                        End If
                    Next

                End If
                ' Puts the scope back into run mode and sends beep SoundEnd even when a step
                ' failed, before judgment.
                DoCommand(":Run")

                SetBeep(SoundEnd)

                tmpTimer = MeasureTime(MeasEND)
                cmdDisplay("End measurement(Run Times : " & Str(tmpTimer) & " ms).")

                If ShowDetailLog = True Then cmdDisplay("Judgment start")

                ' An earlier error ends the run here with FAIL shown. Nothing is saved to the
                ' database, CSV or MQTT, and the button is re-enabled here because Exit Sub skips
                ' the common tail.
                If ErrFlag = True Then
                    RegMeasure.MeasureOkNg = "NG"
                    RegMeasure.MeasureGrade = "FAIL"
                    txbGrade.BackColor = Color.Red
                    txbCapacitor.BackColor = Color.Red
                    txbGrade.Text = "FAIL"
                    txbCapacitor.Text = "FAIL"
                    txbGrade.Refresh()
                    txbCapacitor.Refresh()
                    btnRunIQC.Enabled = True
                    btnRunIQC.Refresh()

                    Exit Sub
                End If

                ' From here MeasureValue(0) holds the selected relay number, not a current; 0
                ' means none is selected.
                RegMeasure.MeasureValue(0) = 0 ' 측정이 안되었거나 프로가공 전류 한계치 FAIL에 속할 경우 주파수 값
                For cntVal = 1 To MeasureRelays.Length - 1
                    ' The first reading at or below ProMAX becomes the start point. Every hit
                    ' stores the relay number. Example
                    ' with ProMAX 2.0 and readings 1.5, 1.9, 2.3: channel 2 is chosen.
                    If (RegMeasure.MeasureValue(MeasureRelays(cntVal)) <= ProMAX And RegMeasure.MeasureValue(0) = 0) Then
                        RegMeasure.MeasureValue(0) = MeasureRelays(cntVal) ' 검색 주파수를 먼저 지정하여 목적 주파수 기준점을 확보해야 합니다.
                    End If
                    If RegMeasure.MeasureValue(0) <> 0 Then ' 검출주파수가 있는 경우에만 비교
                        ' Once a start point exists, a later reading replaces it only if it is
                        ' larger and still at or below ProMAX. The loop therefore ends on the
                        ' largest reading not above ProMAX, and ties keep the earlier relay.
                        ' Example with ProMAX 2.0 and readings 1.9, 1.2, 1.95: the first relay is
                        ' chosen, then the third.
                        If RegMeasure.MeasureValue(RegMeasure.MeasureValue(0)) < RegMeasure.MeasureValue(MeasureRelays(cntVal)) Then ' 검출된 주파수 값이 검색 주파수 값보다 크면
                            If RegMeasure.MeasureValue(MeasureRelays(cntVal)) <= ProMAX Then ' 해당 검색 주파수값이 프로가공 전류 범위(상한치 이하)이면 검색 주파수를 목적 주파수로 변경
                                RegMeasure.MeasureValue(0) = MeasureRelays(cntVal)
                            End If
                        End If
                    End If
                Next
                ' No reading at or below ProMAX means every channel was above the limit, so the
                ' grade is OVER.
                If RegMeasure.MeasureValue(0) = 0 Then ' 등급 판정 오버
                    RegMeasure.MeasureOkNg = "NG"
                    RegMeasure.MeasureGrade = "OVER"
                    txbGrade.Text = RegMeasure.MeasureGrade
                    RegMeasure.MeasureValue(0) = 0
                    txbGrade.BackColor = Color.Red

                ElseIf RegMeasure.MeasureValue(RegMeasure.MeasureValue(0)) >= ProMIN Then ' 주파수 전류 범위 프로
                    RegMeasure.MeasureOkNg = "OK"
                    RegMeasure.MeasureGrade = "PRO"
                    txbGrade.Text = RegMeasure.MeasureGrade
                    txbGrade.BackColor = Color.Green

                ElseIf RegMeasure.MeasureValue(RegMeasure.MeasureValue(0)) >= LuxMIN Then ' 주파수 전류 범위 럭스
                    RegMeasure.MeasureOkNg = "OK"
                    RegMeasure.MeasureGrade = "LUX"
                    txbGrade.Text = RegMeasure.MeasureGrade

                    txbGrade.BackColor = Color.Green

                ElseIf RegMeasure.MeasureValue(RegMeasure.MeasureValue(0)) >= EyeMIN Then ' 주파수 전류 범위 아이
                    RegMeasure.MeasureOkNg = "OK"
                    RegMeasure.MeasureGrade = "EYE"
                    txbGrade.Text = RegMeasure.MeasureGrade

                    txbGrade.BackColor = Color.Green

                Else ' 주파수 전류 범위 언더
                    RegMeasure.MeasureOkNg = "NG"
                    RegMeasure.MeasureGrade = "UNDER"
                    txbGrade.Text = RegMeasure.MeasureGrade
                    ' Clearing the selection on UNDER makes the capacitor lookup below read entry
                    ' 0 and turns that box red.
                    RegMeasure.MeasureValue(0) = 0
                    txbGrade.BackColor = Color.Red

                End If

                txbGrade.Refresh()

                ' RELAY_C is indexed by the selected relay number; with none selected it reads
                ' entry 0.
                RegMeasure.MeasureCapacitor = RELAY_C(RegMeasure.MeasureValue(0))
                txbCapacitor.Text = RegMeasure.MeasureCapacitor
                If RegMeasure.MeasureValue(0) <> 0 Then
                    txbCapacitor.BackColor = Color.Green
                Else
                    txbCapacitor.BackColor = Color.Red
                End If

                '측정완료 문자열 삽입
                txbRun.Text = "측정완료"
                txbRun.BackColor = Color.Green
                txbCapacitor.Refresh()


                ' In calibration mode the run stops after the display. The database, CSV and MQTT
                ' steps run only outside calibration mode.
                If CalModeOn = False Then

                    ' With automatic measurement off, the database steps are skipped, but the CSV
                    ' line and MQTT message are still produced.
                    If chbAutoMeasure.Checked = True Then

                        txbRun.Text = "DB등록중"
                        txbRun.BackColor = Color.DarkOrange

                        ' Counts are loaded first, then the measurement row is uploaded, where a
                        ' True result means failure. CalCntDB_IQC, UploadCntDB_IQC and LoadTextIQC
                        ' then run whether or not the row upload worked.
                        GetCntDB_IQC()

                        If UploadDB_IQC() = True Then
                            cmdDisplay("Save Measure DB failure!")
                            txbRun.Text = "DB등록실패"
                            txbRun.BackColor = Color.DarkOrange
                        Else
                            cmdDisplay("Save Measure DB complete!")
                            txbRun.Text = "DB등록완료"
                            txbRun.BackColor = Color.Green
                        End If

                        CalCntDB_IQC()

                        UploadCntDB_IQC()

                        LoadTextIQC()

                        ' The final message is chosen from the status text set by the row upload
                        ' above.
                        If txbRun.Text = "DB등록완료" Then
                            txbRun.Text = "수량등록완료"
                            txbRun.BackColor = Color.Green
                        Else
                            txbRun.Text = "DB등록실패"
                            txbRun.BackColor = Color.Red
                        End If

                    Else
                    End If
                    ' The column order is fixed: selected-channel current first, then channels 1
                    ' to 10, then the cartridge values, then the counters. With no channel
                    ' selected, the first value is MeasureValue(0), which is 0.
                    strMes = getNowDate() & "," & getNowTime() & "," & RegMeasure.MeasurePV_SN & "," & RegMeasure.MeasureTestStep & "," &
                        RegMeasure.MeasureOkNg & "," & RegMeasure.MeasureGrade & "," & RegMeasure.MeasureCapacitor & "," &
                        RegMeasure.MeasureValue(RegMeasure.MeasureValue(0)) & "," & RegMeasure.MeasureValue(1) & "," & RegMeasure.MeasureValue(2) & "," &
                        RegMeasure.MeasureValue(3) & "," & RegMeasure.MeasureValue(4) & "," & RegMeasure.MeasureValue(5) & "," &
                        RegMeasure.MeasureValue(6) & "," & RegMeasure.MeasureValue(7) & "," & RegMeasure.MeasureValue(8) & "," & RegMeasure.MeasureValue(9) & "," & RegMeasure.MeasureValue(10) & "," &
                        RegTD_VALUE.PV_Date & "," & RegTD_VALUE.PV_Frequency & "," & RegTD_VALUE.PV_Impedance & "," & RegTD_VALUE.PV_Capacitance & "," & RegTD_VALUE.PV_Resistance & "," &
                        RegMesIQC.IQC_TotalCnt & "," & RegMesIQC.IQC_OKCnt & "," & RegMesIQC.IQC_NGCnt & "," & RegMesIQC.IQC_GradeCnt(1) & "," & RegMesIQC.IQC_GradeCnt(2) & "," & RegMesIQC.IQC_GradeCnt(3) & "," &
                        RegMesIQC.IQC_CapCnt(1) & "," & RegMesIQC.IQC_CapCnt(2) & "," & RegMesIQC.IQC_CapCnt(3) & "," & RegMesIQC.IQC_CapCnt(4) & "," & RegMesIQC.IQC_CapCnt(5) & "," & RegMesIQC.IQC_CapCnt(6) & "," & RegMesIQC.IQC_CapCnt(7) & "," & RegMesIQC.IQC_CapCnt(8) & "," & RegMesIQC.IQC_CapCnt(9) & "," & RegMesIQC.IQC_CapCnt(10) & "," &
                              RegMesIQC.IQC_ReTotalCnt & "," & RegMesIQC.IQC_ReOkCnt & "," & RegMesIQC.IQC_ReNgCnt

                    Save_CSV(strMes)

                    ' passed mirrors MeasureOkNg. When concatenated into the JSON it becomes the
                    ' text True or False inside quotes.
                    If RegMeasure.MeasureOkNg = "OK" Then
                        passed = True
                    Else
                        passed = False
                    End If

                    ' The payload is a JSON array of single-key objects rather than one object,
                    ' and every value, including the pass flag, is sent as a string.
                    strData = "[{""testdate"":" & """" & getNowDate() & """" & "},{""testtime"":" & """" & getNowTime() & """}," & "{""td_serial"":" & """" & RegMeasure.MeasurePV_SN & """" & "},{""td_freq"":" & """" & RegTD_VALUE.PV_Frequency & """" & "},{""td_imp"":" & """" & RegTD_VALUE.PV_Impedance & """" & "},{""td_grade"":" & """" & RegMeasure.MeasureGrade & """" & "},{""test_result"":" & """" & passed & """" & "},{""td_c"":" & """" & RegMeasure.MeasureCapacitor & """" & "}]"

                    Mqtt_DataSend(strData)

                    txbGrade.Refresh()
                    txbCapacitor.Refresh()
                End If
            Else
                ' The checks run in order and only the first match shows a message. A serial of 9
                ' characters passes the length check and falls through to the prefix check.
                If (txbPV_SN.Text = "" Or txbPV_SN.Text = "입력하세요!") And chbAutoMeasure.Checked = True Then
                    MsgBox("T/D SN 번호를 입력해주세요")
                ElseIf Len(RegMeasure.MeasurePV_SN) <> InputCntVal And Len(RegMeasure.MeasurePV_SN) <> 9 And chbAutoMeasure.Checked = True Then
                    MsgBox("T/D SN 번호를 형식에 맞게 입력해주세요")
                ElseIf (Mid(RegMeasure.MeasurePV_SN, 1, 3) <> "DIT" Or Mid(RegMeasure.MeasurePV_SN, 1, 1) <> "J") And chbAutoMeasure.Checked = True Then
                    MsgBox("T/D SN 번호를 형식에 맞게 입력해주세요")
                ElseIf txbPV_Freq.Text = "N/A" Or txbPV_Freq.Text = "" Then
                    MsgBox("T/D 주파수를 형식에 맞게 입력해주세요")
                End If
            End If

            btnRunIQC.Enabled = True
            btnRunIQC.Refresh()
            If chbUseBarcode.Checked = True Then txbPV_SN.Focus()
        Catch ex As NullReferenceException
            btnRunIQC.Enabled = True
            btnRunIQC.Refresh()
            MsgBox("Mea ERR:장비와 연결되어 있지 않습니다. 연결 상태를 확인하여 주십시오", MsgBoxStyle.Critical)
        Catch ex As Exception
            btnRunIQC.Enabled = True
            btnRunIQC.Refresh()
            MsgBox("Mea ERR:" & Err.Description)
            SetBeep(SoundError)
        End Try
    End Sub

    ''' <summary>
    ''' Sends getctcon, waits up to 1000 ms, then compares the reply with 0 as a number. Returns
    ''' True when the reply reads as 0 and False for any other number. A reply that cannot be
    ''' converted to a number makes the comparison throw, and the Catch then returns True.
    ''' </summary>
    Private Function CheckCartConnect() As Boolean
        Dim tmpCmdMsg As String
        Try
            tmpCmdMessage = "getctcon"
            cmdMessage = "[" + tmpCmdMessage + "]" + vbCrLf

            SendData(cmdMessage)

            tmpCmdMsg = PollingReceiveData(1000)

            If tmpCmdMsg <> 0 Then
                Return False
            End If

            Return True

        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Writes the frequency text to the cartridge and waits up to 3 s. The echoed text must match
    ''' the text box exactly, otherwise the result is True. Both sides are strings, so a reply of
    ''' 100.0 for the text 100 counts as a mismatch.
    ''' </summary>
    Private Function SetWriteFrequency() As Boolean
        tmpCmdMessage = "cartfreq"
        cmdMessage = "[" + tmpCmdMessage + " " + txbPV_Freq.Text + "]" + vbCrLf

        SendData(cmdMessage)

        Dim tmpVal As String
        tmpVal = PollingReceiveData(3000)

        If tmpVal <> txbPV_Freq.Text Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes the fixed manufacturer code and waits up to 10 s. The reply is compared against the
    ''' lowercase form of that code, and True means it did not match.
    ''' </summary>
    Private Function SetWriteCartManCode() As Boolean
        tmpCmdMessage = "cartmanu"
        cmdMessage = "[" + tmpCmdMessage + " TELRANOR]" + vbCrLf

        SendData(cmdMessage)

        Dim tmpVal As String
        tmpVal = PollingReceiveData(10000)

        If tmpVal <> "telranor" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' With no cartridge type set, this reports failure without sending anything. Otherwise it
    ''' sends CartType in the ctmodel command and compares the reply, read within 3 s, with
    ''' CartType.
    ''' </summary>
    Private Function SetWriteCartModel() As Boolean
        If CartType = CART_TYPE.CART_NONE Then
            Return True
        End If

        tmpCmdMessage = "ctmodel"
        cmdMessage = "[" & tmpCmdMessage & " " & CartType & "]" & vbCrLf

        SendData(cmdMessage)

        Dim tmpVal As String
        tmpVal = PollingReceiveData(3000)

        If tmpVal <> CartType Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sends the cartridge class: 1 for the two EYE types listed and 2 for the two FACE types
    ''' listed. Any other type leaves tmpCart at its default of 0, which is sent as it is.
    ''' </summary>
    Private Function SetWriteCartType() As Boolean
        If CartType = CART_TYPE.CART_NONE Then
            Return True
        End If

        Dim tmpCart As Integer
        If CartType = CART_TYPE.PRO_EYE Or CartType = CART_TYPE.LUX_EYE Then
            tmpCart = 1
        ElseIf CartType = CART_TYPE.PRO_FACE Or CartType = CART_TYPE.LUX_FACE Then
            tmpCart = 2
        End If

        tmpCmdMessage = "carttype"
        cmdMessage = "[" & tmpCmdMessage & " " & tmpCart & "]" & vbCrLf

        SendData(cmdMessage)

        Dim tmpVal As String
        tmpVal = PollingReceiveData(3000)

        ' tmpVal is a String and tmpCart an Integer, so the reply is converted to a number for the
        ' comparison. A non-numeric reply throws, and with no Try here the exception reaches the
        ' caller.
        If tmpVal <> tmpCart Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sends initcart with the serial and waits up to 10 s. The reply is upper-cased before it is
    ''' compared with the text box as typed, and True means a mismatch.
    ''' </summary>
    Private Function SetPV_SN() As Boolean
        tmpCmdMessage = "initcart"
        cmdMessage = "[" + tmpCmdMessage + " " + txbPV_SN.Text + "]" + vbCrLf

        SendData(cmdMessage)

        Dim tmpVal As String
        tmpVal = PollingReceiveData(10000)

        If UCase(tmpVal) <> txbPV_SN.Text Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes the current test step and the cartridge model and type to the row for
    ''' RegTD_VALUE.PV_SN. Returns True without writing anything when PreTestStep is above 29.
    ''' Otherwise it returns False after DBCommand, or True if any step throws.
    ''' </summary>
    Function UploadDB_PD1() As Boolean
        Try
            Dim strModel, strType As String
            Dim strValue As String

            ' Types not listed keep the text NULL, which is written as the quoted string 'NULL',
            ' not as an SQL null.
            strModel = "NULL"
            strType = "NULL"

            Select Case CartType
                Case CART_TYPE.PRO_FACE
                    strModel = "PRO"
                    strType = "FACE"
                Case CART_TYPE.PRO_EYE
                    strModel = "PRO"
                    strType = "EYE"
                Case CART_TYPE.LUX_FACE
                    strModel = "LUX"
                    strType = "FACE"
                Case CART_TYPE.LUX_EYE
                    strModel = "LUX"
                    strType = "EYE"
                Case CART_TYPE.PRO_BODY
                    strModel = "PRO"
                    strType = "BODY"
                Case CART_TYPE.LUX_BODY
                    strModel = "LUX"
                    strType = "BODY"
                Case CART_TYPE.ALPHA_FACE
                    strModel = "ALPHA"
                    strType = "FACE"
                Case CART_TYPE.ALPHA_EYE
                    strModel = "ALPHA"
                    strType = "EYE"
                Case CART_TYPE.ALPHA_BODY
                    strModel = "ALPHA"
                    strType = "BODY"
                Case CART_TYPE.MAX_SET
                    strModel = "MAXIMUM"
                    strType = "SET"

            End Select

            If ShowDetailLog = True Then cmdDisplay("Enter the 'UploadDB_PD1' processor")

            If RegMeasure.PreTestStep > 29 Then
                Return True
            End If

            ' ckbSerialUse selects the P1 columns, which also record the frequency; otherwise only
            ' the P0 model and type columns are written.
            If ckbSerialUse.Checked = True Then

                strValue = "TestStep='" & RegMeasure.MeasureTestStep & "',P1_Frequency='" & MySqlHelper.EscapeString(RegTD_VALUE.PV_Frequency & "") &
                    "',P1_Model='" & strModel & "',P1_CartType='" & strType & "'"

                ' Date and time are written only when the previous step is below
                ' TeststepSet.Re_OK, so a row whose previous step is at or above Re_OK keeps its
                ' stored date and time.
                If RegMeasure.PreTestStep < TeststepSet.Re_OK Then
                    strValue = strValue & ",P1_Date='" & getNowDate() & "',P1_Time='" & getNowTime() & "'"
                End If

            Else

                strValue = "TestStep='" & RegMeasure.MeasureTestStep & "',P0_Model='" & strModel & "',P0_Type='" & strType & "'"

                If RegMeasure.PreTestStep < TeststepSet.Re_OK Then
                    strValue = strValue & ",P0_Date='" & getNowDate() & "',P0_Time='" & getNowTime() & "'"
                End If

            End If

            ' The row is keyed by RegTD_VALUE.PV_SN, which is escaped with MySqlHelper before it
            ' is embedded in the statement.
            cmd = "update telranorCartridgeTbl set " & strValue & " where PV_SN ='" & MySqlHelper.EscapeString(RegTD_VALUE.PV_SN & "") & "';"

            DBCommand(cmd)

            Return False

        Catch ex As Exception
            Return True
        End Try

    End Function

End Class
