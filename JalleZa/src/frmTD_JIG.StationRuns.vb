' Runs the measurement flow for three stations on the form. PD1 follows cartridge state through
' PD1_STATUS, and each saved result is folded into running OK/NG, grade and capacitor counts
' before the upload, local-save and CSV calls. PD2 reads a serial, fires timed shots through the
' VISA instrument and judges the measured current against QC_Current. PD3 checks the operator's
' input, then sets the frequency and the relay for the chosen capacitor. State shared across calls
' lives in RegMeasure, the PD1 count records and PD1_STATUS.
Imports Ivi.Visa.Interop

Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns one result into deltas in CntRegMesPD1 and adds them to both RegMesPD1 and
    ''' RegLocalPD1. A first test adds to the total and to OK or NG. A retest only moves one count
    ''' between OK and NG, so the total counts each unit once.
    ''' </summary>
    Private Sub CalCntDB_PD1()
        If ShowDetailLog = True Then cmdDisplay("Enter the 'CalCntDB_PD1' processor")
        ResetCntRegMesPD1()
        ' A previous step below First_Ok - 1 marks this as the unit's first result. Otherwise the
        ' retest branch runs only when MeasureTestStep is at or past First_Ok; with any other
        ' combination no delta is changed here.
        If RegMeasure.PreTestStep < TeststepSet.First_Ok - 1 Then
            CntRegMesPD1.PD1_TotalCnt += 1
            If RegMeasure.MeasureOkNg = "OK" Then
                CntRegMesPD1.PD1_OKCnt += 1
                ' Grade and capacitor slots are counted only for OK results.
                Dim i As Integer = GradeToValue(RegMeasure.MeasureGrade)
                CntRegMesPD1.PD1_GradeCnt(i) += 1
                ' i is reused as the loop variable. Only the first RELAY_C entry equal to the
                ' capacitor is counted; with no match, no capacitor slot changes.
                For i = 1 To RELAY_NUM.RL10
                    If RegMeasure.MeasureCapacitor = RELAY_C(i) Then
                        CntRegMesPD1.PD1_CapCnt(i) += 1

                        Exit For
                    End If
                Next
                RegMeasure.MeasureTestStep = TeststepSet.First_Ok
            Else
                CntRegMesPD1.PD1_NGCnt += 1
                RegMeasure.MeasureTestStep = TeststepSet.First_Ng

            End If
        ElseIf RegMeasure.MeasureTestStep >= TeststepSet.First_Ok Then
            If RegMeasure.MeasureOkNg = "OK" Then
                RegMeasure.MeasureTestStep = TeststepSet.First_Ok
                ' A previous OK followed by a new OK is already counted, so nothing changes.
                If (RegMeasure.PreTestStep = TeststepSet.First_Ok) Or (RegMeasure.PreTestStep = TeststepSet.Re_OK) Then


                ElseIf (RegMeasure.PreTestStep = TeststepSet.First_Ng) Or (RegMeasure.PreTestStep = TeststepSet.RE_Ng) Then
                    ' A previous NG that turns OK moves one count, e.g. OK 10 / NG 2 becomes OK 11
                    ' / NG 1 with the total unchanged. The grade and capacitor slots gain the
                    ' unit.
                    CntRegMesPD1.PD1_OKCnt += 1
                    CntRegMesPD1.PD1_NGCnt -= 1
                    Dim i As Integer = GradeToValue(RegMeasure.MeasureGrade)
                    CntRegMesPD1.PD1_GradeCnt(i) += 1
                    For i = 1 To RELAY_NUM.RL10
                        If RegMeasure.MeasureCapacitor = RELAY_C(i) Then
                            CntRegMesPD1.PD1_CapCnt(i) += 1

                            Exit For
                        End If
                    Next


                End If

            Else 'NG 인 경우
                RegMeasure.MeasureTestStep = TeststepSet.First_Ng
                ' A previous OK that turns NG reverses the OK branch. It takes the grade and
                ' capacitor counts back out using the current grade and capacitor values.
                If (RegMeasure.PreTestStep = TeststepSet.First_Ok) Or (RegMeasure.PreTestStep = TeststepSet.Re_OK) Then
                    CntRegMesPD1.PD1_OKCnt -= 1
                    CntRegMesPD1.PD1_NGCnt += 1
                    Dim i As Integer = GradeToValue(RegMeasure.MeasureGrade)
                    CntRegMesPD1.PD1_GradeCnt(i) -= 1
                    For i = 1 To RELAY_NUM.RL10
                        If RegMeasure.MeasureCapacitor = RELAY_C(i) Then
                            CntRegMesPD1.PD1_CapCnt(i) -= 1

                            Exit For
                        End If
                    Next
                ElseIf (RegMeasure.PreTestStep = TeststepSet.First_Ng) Or (RegMeasure.PreTestStep = TeststepSet.RE_Ng) Then


                End If

            End If
        End If

        ' The deltas can be negative on a retest, so these additions can lower the stored totals.
        RegMesPD1.PD1_TotalCnt += CntRegMesPD1.PD1_TotalCnt
        RegMesPD1.PD1_OKCnt += CntRegMesPD1.PD1_OKCnt
        RegMesPD1.PD1_NGCnt += CntRegMesPD1.PD1_NGCnt

        RegLocalPD1.PD1_TotalCnt += CntRegMesPD1.PD1_TotalCnt
        RegLocalPD1.PD1_OKCnt += CntRegMesPD1.PD1_OKCnt
        RegLocalPD1.PD1_NGCnt += CntRegMesPD1.PD1_NGCnt

        Dim GradeNum1 As MODEL_NAME
        ' Only grade slots MODEL_NAME.PRO through MODEL_NAME.MAX are carried into the totals. A
        ' grade index outside that range never reaches them.
        For GradeNum1 = MODEL_NAME.PRO To MODEL_NAME.MAX
            RegMesPD1.PD1_GradeCnt(GradeNum1) += CntRegMesPD1.PD1_GradeCnt(GradeNum1)
            RegLocalPD1.PD1_GradeCnt(GradeNum1) += CntRegMesPD1.PD1_GradeCnt(GradeNum1)
        Next
        Dim CapNum1 As Integer
        For CapNum1 = 1 To RELAY_NUM.RL10
            RegMesPD1.PD1_CapCnt(CapNum1) += CntRegMesPD1.PD1_CapCnt(CapNum1)
            RegLocalPD1.PD1_CapCnt(CapNum1) += CntRegMesPD1.PD1_CapCnt(CapNum1)
        Next


    End Sub
    Private Sub SaveDB_PD1()
        ' Runs first so that RegMesPD1 and RegLocalPD1 already include this result when the upload
        ' and local-save calls that follow run.
        CalCntDB_PD1()
        UploadDB_PD1()
        UploadCntDB_PD1()

        SaveLocalCount()
        LoadLocalCount()

        ' Built after the counts are saved and reloaded, because it reads the count boxes. Its 27
        ' fields follow the PD1 header of Save_CSV. Fields are not quoted, so a comma in any box
        ' adds a column.
        Dim strText As String = getNowDate() & "," _
            & getNowTime() & "," _
        & txbPV_SN.Text & "," _
        & RegMeasure.MeasureTestStep & "," _
        & txbPV_Date.Text & "," _
        & txbPV_Freq.Text & "," _
        & txbPV_Z.Text & "," _
        & txbPV_C.Text & "," _
        & txbPV_R.Text & "," _
        & txbGradePD1.Text & "," _
        & txbCapacitorPD1.Text & "," _
        & txbTotalCntPD1.Text & "," _
        & txbOkCntPD1.Text & "," _
        & txbNgCntPD1.Text & "," _
        & txbProCntPD1.Text & "," _
        & txbLuxCntPD1.Text & "," _
        & txbEyeCntPD1.Text & "," _
        & txbR1CntPD1.Text & "," _
        & txbR2CntPD1.Text & "," _
        & txbR3CntPD1.Text & "," _
        & txbR4CntPD1.Text & "," _
        & txbR5CntPD1.Text & "," _
        & txbR6CntPD1.Text & "," _
        & txbR7CntPD1.Text & "," _
        & txbR8CntPD1.Text & "," _
        & txbR9CntPD1.Text & "," _
        & txbR10CntPD1.Text
        Save_CSV(strText)
    End Sub

    ''' <summary>
    ''' Without the serial option, one call loads data, reads the cartridge and, if ckbPlay is
    ''' checked, saves a result forced to OK and MAX. With the serial option, each call advances
    ''' PD1_STATUS by at most one step, so the method must be called repeatedly.
    ''' </summary>
    Private Sub RunProcessPD1()

        If ckbSerialUse.Checked = False Then
            ' A True from LoadDB stops the run before anything is counted or saved.
            If LoadDB() Then Exit Sub
            If RunCartInfoReadPD1() Then btnRunPD1.Refresh()
            ' The result is set to OK and MAX whatever RunCartInfoReadPD1 returned.
            RegMeasure.MeasureOkNg = "OK"
            RegMeasure.MeasureGrade = "MAX"
            CartType = CART_TYPE.MAX_SET
            If ckbPlay.Checked Then SaveDB_PD1()
            btnRunPD1.Enabled = True
        Else

            Select Case PD1_STATUS
                Case PD1_ENUM.STANDBY
                    ' A True from LoadDB or RunCartInfoReadPD1 keeps the machine in STANDBY. Only
                    ' when both return False does it move to WAIT.
                    If LoadDB() Then
                        PD1_STATUS = PD1_ENUM.STANDBY
                    Else
                        If RunCartInfoReadPD1() Then
                            PD1_STATUS = PD1_ENUM.STANDBY
                            btnRunPD1.Enabled = True
                            btnRunPD1.Refresh()
                        Else

                            PD1_STATUS = PD1_ENUM.WAIT
                            ' With auto measure on, a True from CheckCartConnect shows a prompt
                            ' and stays in WAIT, while False moves straight to WRITE and starts
                            ' the write. With auto measure off, the button is enabled for the
                            ' operator instead.
                            If chbAutoMeasure.Checked Then
                                If CheckCartConnect() Then
                                    btnRunPD1.Text = "카트리지 보드를 장착해주세요!"
                                    btnRunPD1.Refresh()
                                    txbCartridgePD1.BackColor = Color.Blue
                                    txbCartridgePD1.Refresh()

                                Else
                                    PD1_STATUS = PD1_ENUM.WRITE
                                    btnRunPD1.Text = "카트리지 정보를 기록하는 중."
                                    btnRunPD1.Refresh()
                                    RunCartInitWrite()

                                End If
                            Else
                                btnRunPD1.Enabled = True
                                btnRunPD1.Focus()
                                btnRunPD1.Refresh()
                            End If

                        End If

                    End If
                Case PD1_ENUM.WAIT
                    If chbAutoMeasure.Checked = True Then
                        ' A parsed value of "0" means keep waiting. Any other value, an empty one
                        ' included, starts the write.
                        Dim strValue = ParsingData(False)
                        If strValue = "0" Then

                        Else
                            PD1_STATUS = PD1_ENUM.WRITE
                            btnRunPD1.Text = "카트리지 정보를 기록하는 중."
                            btnRunPD1.Refresh()
                            RunCartInitWrite()
                        End If
                    Else
                        ' Manual mode repeats the connect check on every call until
                        ' CheckCartConnect returns False.
                        If CheckCartConnect() Then
                            btnRunPD1.Text = "카트리지 보드를 장착해주세요!"
                            btnRunPD1.Refresh()
                            txbCartridgePD1.BackColor = Color.Blue
                            txbCartridgePD1.Refresh()
                        Else
                            PD1_STATUS = PD1_ENUM.WRITE
                            btnRunPD1.Text = "카트리지 정보를 기록하는 중."
                            btnRunPD1.Refresh()
                            RunCartInitWrite()
                        End If
                        btnRunPD1.Focus()

                    End If
                Case PD1_ENUM.WRITE
                    If chbAutoMeasure.Checked = True Then
                        Dim strValue = ParsingData(False)
                        ' The write is retried on "1" or on a serial-like value: "dit" with length
                        ' 9 or InputCntVal, or "j" with length InputCntVal, e.g. "dit123456".
                        ' Prefixes are compared without the UCase that RunProcessPD2 applies. Any
                        ' other value leaves the state at WRITE.
                        If strValue = "1" Or (Mid(strValue, 1, 3) = "dit" And Len(strValue) = 9) Or
                           (Mid(strValue, 1, 3) = "dit" And Len(strValue) = InputCntVal) Or
                           (Mid(strValue, 1, 1) = "j" And Len(strValue) = InputCntVal) Then
                            PD1_STATUS = PD1_ENUM.WRITE
                            btnRunPD1.Text = "카트리지 정보를 기록하는 중."
                            btnRunPD1.Refresh()
                            RunCartInitWrite()
                        End If


                    End If
            End Select
            ' This method never assigns SAVE itself. Because the check follows the Select, a SAVE
            ' left by any call made during it is saved in the same pass, and the machine returns
            ' to STANDBY.
            If PD1_STATUS = PD1_ENUM.SAVE Then
                SaveDB_PD1()
                PD1_STATUS = PD1_ENUM.STANDBY
            End If


        End If


    End Sub


    ''' <summary>
    ''' Reads a serial, measures one current and judges it. Every failure jumps to error1, which
    ''' shows NG. The normal path leaves through Exit Sub before that label, while a caught
    ''' exception shows its message and then also falls through to error1.
    ''' </summary>
    Private Sub RunProcessPD2()
        Dim Tempstr As String
        Dim DataStr As String
        Dim isError As Boolean = False

        Try
            If chbAutoMeasure.Checked Then
                Tempstr = ParsingData(False)
            Else
                Tempstr = txbPV_SN.Text
            End If
            ' Uppercased before the check, so "dit123456" is accepted as "DIT123456" with length
            ' 9.
            Tempstr = UCase(Tempstr)
            If ((Mid(Tempstr, 1, 3) = "DIT") And (Len(Tempstr) = 9)) Or ((Mid(Tempstr, 1, 3) = "DIT") And (Len(Tempstr) = InputCntVal)) Then
                DispToggle = False
                txbPV_SN.BackColor = Control.DefaultBackColor
                txbPV_SN.Clear()
                txbPV_SN.AppendText(Tempstr)
                currentSN = Tempstr
                If LoadDB() Then GoTo error1
                LoadGrade()
                cmdDisplay("Start measurement.")

                txbJudge.BackColor = Control.DefaultBackColor
                txbJudge.Text = "측정중"
                txbJudge.Refresh()
                txbWriteInfo.BackColor = Control.DefaultBackColor
                txbWriteInfo.Text = "대기"
                txbWriteInfo.Refresh()


                MeasureTime(MeasSTART)

                myScope.IO.Clear()
                ' The VISA timeout is in milliseconds. Val of a non-numeric box gives 0.
                myScope.IO.Timeout = Val(txbTimeout.Text)
                ' *CLS is the IEEE 488.2 clear-status command. A "Fail" reply aborts before any
                ' shot is fired.
                DataStr = DoCommand("*CLS")
                If DataStr = "Fail" Then
                    isError = True
                    GoTo error1
                End If

                SetFrequency(txbPV_Freq.Text)


                ' Two shots, each followed by PollingReceiveData(300), run after the start delay
                ' and before the stable time and the measured shot.
                DelayMs(Val(txbStartWaitDelay.Text))
                RunShot(txbOntime.Text)
                PollingReceiveData(300)


                RunShot(txbOntime.Text)
                PollingReceiveData(300)

                txbJudge.Text = "측정대기중"
                txbJudge.Refresh()

                RunStableTime()

                ' :Single arms one acquisition, so the third shot is the one captured.
                DataStr = DoCommand(":Single")
                If DataStr = "Fail" Then
                    isError = True
                    GoTo error1
                End If

                RunShot(txbOntime.Text)
                PollingReceiveData(300)

                ' Waits the on-time plus 50 ms so the shot has finished before the reading is
                ' taken.
                DelayMs(Val(txbOntime.Text) + 50)
                DataStr = RunMeasure()
                If DataStr = "Fail" Then
                    isError = True
                    ' :RUN returns the instrument to continuous acquisition before NG is shown.
                    DoCommand(":RUN")
                    GoTo error1
                End If
                ' The offset box is added to the reading, e.g. 1.200 + 0.050 gives 1.250 A.
                PD2_Current = Val(DataStr) + Val(txbOffsetValue.Text)
                cmdDisplay("Measurement : " & Format(PD2_Current, "0.000") & " A")
                TransDB_PD2()

                ' OK when QC_Current lies within PD2_Current plus or minus the error factor,
                ' bounds included. With PD2_Current 1.250 and a factor of 0.05, any QC_Current
                ' from 1.200 to 1.300 passes.
                If (QC_Current >= PD2_Current - Val(txbErrorFactor.Text)) And (QC_Current <= PD2_Current + Val(txbErrorFactor.Text)) Then
                    txbJudge.Text = "OK"
                    txbJudge.BackColor = Color.Green
                    txbJudge.Refresh()
                Else

                    txbJudge.Text = "NG"
                    txbJudge.BackColor = Color.Red
                    txbJudge.Refresh()
                End If


            ElseIf Tempstr = "0" Then
                ' "0" resets the display to the waiting state. Any other value that is not a valid
                ' serial changes nothing but the focus.
                DispToggle = True
                txbPV_SN.Clear()
                txbPV_SN.AppendText("대기중")
                txbPV_Date.Text = "N/A"
                txbPV_Freq.Text = "N/A"
                txbPV_Z.Text = "N/A"
                txbPV_C.Text = "N/A"
                txbPV_R.Text = "N/A"
                txbGradeP2.Text = "N/A"
                txbCapacitorP2.Text = "N/A"
                txbJudge.Text = "N/A"
                txbWriteInfo.Text = "N/A"
                txbPV_Date.Refresh()
                txbPV_Freq.Refresh()
                txbPV_Z.Refresh()
                txbPV_C.Refresh()
                txbPV_R.Refresh()
                txbGradeP2.Refresh()
                txbCapacitorP2.Refresh()
                txbJudge.Refresh()
                txbWriteInfo.Refresh()

            End If
            txbCmdWindowP2.Focus()
            Exit Sub
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
error1:
        txbJudge.Text = "NG"
        txbJudge.BackColor = Color.Red
        txbJudge.Refresh()
    End Sub
    ''' <summary>
    ''' Checks that cartridge information and a mode are given, then sets the frequency and the
    ''' relay for the chosen capacitor. Any failure marks grade and capacitor as FAIL in red.
    ''' </summary>
    Private Sub RunProcessPD3()
        Try


            ' Stops only when both the frequency and the capacitor are missing; either one filled
            ' in lets the run continue.
            If ((txbPV_Freq.Text = "N/A") Or (txbPV_Freq.Text = "")) And ((txbCapacitorPD3.Text = "대기") Or txbCapacitorPD3.Text = "") Then
                MsgBox("카트리지 정보를 입력해주세요.")
                GoTo error1
            End If

            If (rdbMode1.Checked = False) And (rdbMode2.Checked = False) And (rdbMode3.Checked = False) Then
                MsgBox("카트리지 모드 정보를 입력해주세요.")
                GoTo error1
            End If


            ' A True return from SetFrequencyReturn or SetRelay is treated as failure.
            If SetFrequencyReturn(txbPV_Freq.Text) Then
                GoTo error1
            End If

            Dim Index As Integer
            ' Every relay whose RELAY_C equals the capacitor text is set. With no match, no relay
            ' is switched and the method still ends normally.
            For Index = 1 To RELAY_NUM.RL10
                If RELAY_C(Index) = txbCapacitorPD3.Text Then
                    If SetRelay(Index, 1) Then
                        GoTo error1
                    End If
                End If
            Next

            If chbAutoMeasure.Checked = True Then
                txbPV_SN.Focus()
            End If

            Exit Sub
        Catch ex As Exception
            ' After this block, execution continues into error1, so an exception marks FAIL again
            ' and also refocuses the serial box.
            txbGradePD3.Text = "FAIL"
            txbCapacitorPD3.Text = "FAIL"
            txbGradePD3.BackColor = Color.Red
            txbCapacitorPD3.BackColor = Color.Red
            txbGradePD3.Refresh()
            txbCapacitorPD3.Refresh()

        End Try
' Reached by GoTo from the checks above or by falling out of the Catch. The success path has
' already left through Exit Sub.
error1:
        txbGradePD3.Text = "FAIL"
        txbCapacitorPD3.Text = "FAIL"
        txbGradePD3.BackColor = Color.Red
        txbCapacitorPD3.BackColor = Color.Red
        txbGradePD3.Refresh()
        txbCapacitorPD3.Refresh()
        If chbAutoMeasure.Checked = True Then
            txbPV_SN.Focus()
        End If
    End Sub


End Class
