' Runs a bench aging test on up to CNT_CH channels over one serial port. A channel's run button
' toggles it between running and stopped, writes a CSV header and sends an enable or disable
' command. A polling timer reads one bracketed line per tick and fills that channel's
' temperatures, shot count and log. Reaching the shot target or a temperature limit stops the
' channel. Stopping a channel judges pass or fail and appends the verdict to its CSV. Other timers
' count per-channel run time, blink the status box of running channels and stop a channel whose
' device goes silent.
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.IO.Ports

Partial Public Class AgingForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one to RunTime of every enabled channel on each tick, so RunTime counts ticks, not
    ''' clock time. cmdTimer relies on that count for its silence checks.
    ''' </summary>
    Private Sub runTimeTimer_Tick(sender As Object, e As EventArgs) Handles runTimeTimer.Tick

        lblTime.Text = Now

        For i = 0 To CNT_CH
            If EnableRunTime(i) = True Then
                RunTime(i) += 1
                ' Splits the tick count into hours, minutes and remainder, each padded to two
                ' digits. For example, 3725 gives (3725-125)/3600 = 1, (125-5)/60 = 2 and 5, shown
                ' as "01:02:05".
                txbEndTime(i).Text = Format(Val((RunTime(i) - RunTime(i) Mod 3600) / 3600), "00") + ":" + Format(Val((RunTime(i) Mod 3600 - RunTime(i) Mod 60) / 60), "00") + ":" + Format(Val(RunTime(i)) Mod 60, "00")
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Toggles one channel on the button caption. The start caption begins a run, and the stop
    ''' caption ends it and grades it. Besides the button handlers, the serial-port close, exit,
    ''' watchdog and device messages also call it to force a stop.
    ''' </summary>
    Private Function cmdRunButton(ByVal chNum As Integer)
        Dim isAllStop As Boolean = True
        Dim tmpString As String

        If btnRun(chNum).Text = "시작" Then
            txbInfoBox(chNum).Text = "RUNNING"
            txbInfoBox(chNum).BackColor = Color.Blue
            txbInfoBox(chNum).Refresh()
            btnRun(chNum).Text = "중지"
            lblEndRuntime(chNum).Text = "실행시간"
            txbStartTime(chNum).Text = TimeOfDay
            EnableRunTime(chNum) = True
            txbEndTime(chNum).Text = ""
            txbShotCnt(chNum).Text = ""
            txtMainStartTemp(chNum).Text = ""
            txtCartStartTemp(chNum).Text = ""
            txtMainEndTemp(chNum).Text = ""
            txtCartEndTemp(chNum).Text = ""
            txbCmdWindow(chNum).Text = ""
            txtMainEndTemp(chNum).ForeColor = Color.Blue
            txtCartEndTemp(chNum).ForeColor = Color.Blue
            ' The three shared limit fields stay locked while any channel runs, so a run is always
            ' graded against the limits it started with.
            txbShotCount.ReadOnly = True
            txbCartTemp.ReadOnly = True
            txbDevTemp.ReadOnly = True

            Dim tmpMainSN As String, tmpCartSN As String
            ' "Click" is the placeholder text of an unset serial-number box, so it is logged as
            ' "NA".
            If txbMainSN(chNum).Text = "Click" Then
                tmpMainSN = "NA"
            Else
                tmpMainSN = txbMainSN(chNum).Text
            End If
            If txbCartSN(chNum).Text = "Click" Then
                tmpCartSN = "NA"
            Else
                tmpCartSN = txbCartSN(chNum).Text
            End If

            ' Only this first line goes through Save_CSV_Dir, and every later line for the channel
            ' goes through Save_CSV, so this call must stay first. Month and day are not
            ' zero-padded.
            tmpString = "DATE," & Year(Now) & "_" & Month(Now) & "_" & Microsoft.VisualBasic.DateAndTime.Day(Now)
            Call Save_CSV_Dir(chNum, tmpString)

            tmpString = "TIME," & Format(TimeOfDay, "HH:mm:ss")
            Call Save_CSV(chNum, tmpString)

            tmpString = "DEVICE SN," & tmpMainSN
            Call Save_CSV(chNum, tmpString)

            tmpString = "CART SN," & tmpCartSN
            Call Save_CSV(chNum, tmpString)

            tmpString = "MAIN TEMP," & txbDevTemp.Text
            Call Save_CSV(chNum, tmpString)

            tmpString = "CART TEMP," & txbCartTemp.Text
            Call Save_CSV(chNum, tmpString)

            tmpString = "SHOT CNT," & txbShotCount.Text
            Call Save_CSV(chNum, tmpString)

            ' This column header matches the rows written for each "avalue" message in
            ' ReceiveData.
            tmpString = "TIME,CH,SHOT_CNT,EXT_TEMP,AMP_TEMP,CT_TEMP"
            Call Save_CSV(chNum, tmpString)

            ' For channel 3 this sends "[agenable 3,1]" followed by CR LF, and the stop branch
            ' sends the same command with 0.
            tmpCmdMessage = "agenable"
            cmdMessage = "[" & tmpCmdMessage & " " & chNum & ",1]" & vbCrLf
            Call SendData(cmdMessage)

        ElseIf btnRun(chNum).Text = "중지" Then
            ' RunTime is zeroed here, so the cmdTimer watchdog for this channel starts fresh on
            ' the next run.
            btnRun(chNum).Text = "시작"
            EnableRunTime(chNum) = False
            tmpCmdMessage = "agenable"
            cmdMessage = "[" & tmpCmdMessage & " " & chNum & ",0]" & vbCrLf
            Call SendData(cmdMessage)
            RunTime(chNum) = 0
            ' Pass needs both end temperatures strictly below their limits and the shot count at
            ' or above its target. With a limit of 60, an end temperature of exactly 60.0 fails.
            ' Reaching the limit is also the condition that made ReceiveData stop the run.
            If (Val(txtMainEndTemp(chNum).Text) < Val(txbDevTemp.Text)) And (Val(txtCartEndTemp(chNum).Text) < Val(txbCartTemp.Text)) Then
                ' Temperatures within limits but too few shots is logged as "SHOT FAIL" with a
                ' blue box, not the red box of a temperature fail.
                If Val(txbShotCnt(chNum).Text) >= Val(txbShotCount.Text) Then
                    txbInfoBox(chNum).Text = "합격"
                    txbInfoBox(chNum).BackColor = Color.Green
                    tmpString = Format(TimeOfDay, "HH:mm:ss") & ",PASS"
                    Call Save_CSV(chNum, tmpString)
                Else
                    txbInfoBox(chNum).Text = "불합격"
                    txbInfoBox(chNum).BackColor = Color.Blue
                    tmpString = Format(TimeOfDay, "HH:mm:ss") & ",SHOT FAIL"
                    Call Save_CSV(chNum, tmpString)
                End If
            Else
                txbInfoBox(chNum).Text = "불합격"
                txbInfoBox(chNum).BackColor = Color.Red
                tmpString = Format(TimeOfDay, "HH:mm:ss") & ",FAIL"
                Call Save_CSV(chNum, tmpString)
                ' Only temperatures strictly above their limit turn red. A value equal to the
                ' limit fails the run but keeps its blue text.
                If (Val(txtMainEndTemp(chNum).Text) > Val(txbDevTemp.Text)) Then
                    txtMainEndTemp(chNum).ForeColor = Color.Red
                End If
                If (Val(txtCartEndTemp(chNum).Text) > Val(txbCartTemp.Text)) Then
                    txtCartEndTemp(chNum).ForeColor = Color.Red
                End If
            End If
            txbInfoBox(chNum).Refresh()

            ' The lock on the limit fields is released only once no channel from 1 to CNT_CH still
            ' shows the stop caption.
            For ch = 1 To CNT_CH
                If btnRun(ch).Text = "중지" Then
                    isAllStop = False
                Else : End If
            Next ch
            If isAllStop = True Then
                txbShotCount.ReadOnly = False
                txbCartTemp.ReadOnly = False
                txbDevTemp.ReadOnly = False
            Else : End If
        End If
    End Function
    ''' <summary>
    ''' Blinks the status box of each running channel between red and blue. A run starts blue, so
    ''' the first tick turns it red.
    ''' </summary>
    Private Sub LiveTimer_Tick(sender As Object, e As EventArgs) Handles LiveTimer.Tick
        Dim iColor As Color
        For i = 0 To CNT_CH
            If EnableRunTime(i) = True Then
                iColor = txbInfoBox(i).BackColor

                If iColor = Color.Red Then
                    txbInfoBox(i).BackColor = Color.Blue
                Else
                    txbInfoBox(i).BackColor = Color.Red
                End If
                txbInfoBox(i).Refresh()
            End If
        Next i

    End Sub


#Region "Serial Communication Func"

    Private Sub ComportSetup()
        With SerialPort1
            .PortName = cboComPort.Text
            ' Fixed at 230400 baud, 8 data bits, no parity, one stop bit and no handshake. Only
            ' the port name comes from the combo box.
            .BaudRate = 230400
            .DataBits = 8
            .Parity = Parity.None
            .StopBits = StopBits.One
            .Handshake = Handshake.None
        End With
    End Sub

    ''' <summary>
    ''' Opens or closes the port on the button caption. Opening enables the channel group boxes.
    ''' Closing stops every running channel first, while the port is still open, so each disable
    ''' command can still be written.
    ''' </summary>
    Private Sub cmdSerial_Click(sender As Object, e As EventArgs) Handles cmdSerial.Click
        Dim ports() As String
        Dim k As Integer

        If cboComPort.Text = "" Then
            MsgBox("통신 Port를 선택하여 주세요.")
        ElseIf cmdSerial.Text = "열기" Then
            If Not SerialPort1.IsOpen = True Then
                Call ComportSetup()
                Try
                    SerialPort1.Open()
                    cmdSerial.Text = "닫기"
                    cboComPort.Enabled = False
                    For k = 1 To CNT_CH
                        gpbInfo(k).Enabled = True
                    Next
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            Try
                cmdSerial.Text = "열기"
                cboComPort.Enabled = True
                For k = 1 To CNT_CH
                    If btnRun(k).Text = "중지" Then
                        cmdRunButton(k)
                    Else : End If
                    gpbInfo(k).Enabled = False
                Next
                ' The port list is rebuilt after closing, so ports plugged in since the last scan
                ' can be picked for the next open.
                SerialPort1.Close()

                cboComPort.Items.Clear() '포트 목록 삭제
                ports = SerialPort.GetPortNames() '포트 목록 추가
                For k = 1 To ports.Length
                    cboComPort.Items.Add(ports(k - 1))
                Next k
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub cboComPort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboComPort.SelectedIndexChanged
        cmdSerial.Enabled = True
    End Sub
    ''' <summary>
    ''' Returns True only when the write throws and False otherwise. A closed port shows a message
    ''' and also returns False.
    ''' </summary>
    Private Function SendData(ByVal SendMessage As String) As Boolean

        Try
            If SerialPort1.IsOpen Then
                ' Discarding the input buffer drops any received line not yet read by ReceiveData.
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                ' An infinite write timeout makes WriteLine block until the bytes are accepted
                ' instead of throwing.
                SerialPort1.WriteTimeout = SerialPort.InfiniteTimeout
                SerialPort1.WriteLine(SendMessage)
            Else
                MsgBox("통신 포트가 열리지 않았습니다.")
            End If

        Catch ex As Exception
            Return True
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Reads at most one line per call and dispatches it on the word after "[". It returns True on
    ''' every path except an empty line. Any parse or conversion error is swallowed by the Catch.
    ''' </summary>
    Private Function ReceiveData() As Boolean
        Dim rxCommand As String
        Dim tmpData(5) As String
        Dim tString As String = ""
        Dim k As Integer

        Try
            If SerialPort1.IsOpen Then
                rxMessage = ""
                ' With a zero timeout, ReadLine throws right away when no complete line is
                ' buffered. The Catch turns that into a quiet return, so the caller's timer can
                ' poll without blocking.
                SerialPort1.ReadTimeout = 0
                rxMessage = SerialPort1.ReadLine

                If rxMessage = "" Then
                    Exit Function
                End If

                If (Mid(rxMessage, 1, 1) = "[") Then

                    cmdMessage = Mid(rxMessage, 2, Len(rxMessage))
                    ' For "[avalue 3,120,455,380]" the first space is at position 8, so the length
                    ' is 6 and rxCommand is "avalue". A line with no space gives a negative length,
                    ' Mid throws, and the Catch drops the line.
                    rxCommand = Mid(cmdMessage, 1, InStr(rxMessage, " ") - 2)
                    ' Keeps everything after the first space. For "[avalue 3,120,455,380]" this
                    ' leaves "3,120,455,380]".
                    cmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, Len(cmdMessage))

                    ' Cuts up to five fields into tmpData(1..5), on commas and finally on "]". The
                    ' example gives "3", "120", "455" and "380". On the fifth pass no separator
                    ' remains and the loop exits, so tmpData(5) stays unset.
                    For k = 1 To 5
                        If InStr(cmdMessage, ",") Then
                            tmpData(k) = Mid(cmdMessage, 1, InStr(cmdMessage, ",") - 1)
                            cmdMessage = Mid(cmdMessage, InStr(cmdMessage, ",") + 1, Len(cmdMessage))
                        ElseIf InStr(cmdMessage, "]") Then
                            tmpData(k) = Mid(cmdMessage, 1, InStr(cmdMessage, "]") - 1)
                            cmdMessage = Mid(cmdMessage, InStr(cmdMessage, "]") + 1, Len(cmdMessage))
                        Else
                            Exit For
                        End If
                    Next k

                    '[sendtemp 0    ,300,250,0125    ]
                    Select Case rxCommand
                        Case "sendtemp"
                            ' Values arrive in tenths. 253 shows as "25.3", and 5 shows as "00.5"
                            ' because of the padding format. This outside temperature is reused in
                            ' every channel's log rows.
                            tString = Format(Val(CType(tmpData(1), Double) / 10), "00.0")
                            txtExtTemp.Text = tString
                            txtExtTemp.Refresh()
                        Case "avalue"
                            ' Gather Aging Data [avalue idx,shot cnt,current t,ts,tp ]
                            If EnableRunTime(Val(tmpData(1))) = True Then
                                ' A shot count of exactly 1 marks the first reading of a run, so
                                ' its temperatures are kept as the start values. Later readings
                                ' update only the end values.
                                If CType(tmpData(2), Double) = 1 Then
                                    txtMainStartTemp(Val(tmpData(1))).Text = Format(Val(CType(tmpData(3), Double) / 10), "00.0")
                                    txtCartStartTemp(Val(tmpData(1))).Text = Format(Val(CType(tmpData(4), Double) / 10), "00.0")
                                End If
                                txbShotCnt(Val(tmpData(1))).Text = tmpData(2)
                                txtMainEndTemp(Val(tmpData(1))).Text = Format(Val(CType(tmpData(3), Double) / 10), "00.0")
                                txtCartEndTemp(Val(tmpData(1))).Text = Format(Val(CType(tmpData(4), Double) / 10), "00.0")

                                ' Display Command Windows.
                                If txbCmdWindow(Val(tmpData(1))).Text = "" Then
                                    ' The first entry has no leading line break, so the window
                                    ' never starts with a blank line. The same test recurs in the
                                    ' other message cases.
                                    tString = TimeOfDay & " " & tmpData(1) & "," & tmpData(2) & "," & txtExtTemp.Text & "," _
                                            & txtMainEndTemp(Val(tmpData(1))).Text & "," & txtCartEndTemp(Val(tmpData(1))).Text
                                    txbCmdWindow(Val(tmpData(1))).AppendText(tString)
                                Else
                                    tString = vbCrLf & TimeOfDay & " " & tmpData(1) & "," & tmpData(2) & "," & txtExtTemp.Text & "," _
                                            & txtMainEndTemp(Val(tmpData(1))).Text & "," & txtCartEndTemp(Val(tmpData(1))).Text
                                    txbCmdWindow(Val(tmpData(1))).AppendText(tString)
                                End If

                                ' Save Command Windows.
                                tString = Format(TimeOfDay, "HH:mm:ss") & "," & tmpData(1) & "," & tmpData(2) & "," & txtExtTemp.Text & "," _
                                        & txtMainEndTemp(Val(tmpData(1))).Text & "," & txtCartEndTemp(Val(tmpData(1))).Text
                                Call Save_CSV(tmpData(1), tString)

                                ' Stop Aging Test
                                If (Val(txbShotCnt(Val(tmpData(1))).Text) >= Val(txbShotCount.Text)) Or
                                   (Val(txtMainEndTemp(Val(tmpData(1))).Text) >= Val(txbDevTemp.Text)) Or
                                   (Val(txtCartEndTemp(Val(tmpData(1))).Text) >= Val(txbCartTemp.Text)) Then
                                    ' Reaching the shot target or either temperature limit stops
                                    ' the run through the same path as the button, which then
                                    ' grades it.
                                    Call cmdRunButton(tmpData(1))
                                End If
                            End If
                        ' Messages are ignored for channels not running. A start reply writes the
                        ' column header into the empty command window, and that text also keeps
                        ' the 10-tick silence check in cmdTimer from firing.
                        Case "aenabler"
                            ' AGING ENABLE/DISABLE
                            If EnableRunTime(Val(tmpData(1))) = True Then
                                If txbCmdWindow(Val(tmpData(1))).Text = "" Then
                                    If Val(tmpData(2)) = 1 Then
                                        tString = "START TIME,CH,SC,EXT,AMP,CT"
                                        txbCmdWindow(Val(tmpData(1))).AppendText(tString)
                                    Else
                                        tString = TimeOfDay & " AGING STOP"
                                        txbCmdWindow(Val(tmpData(1))).AppendText(tString)
                                        tString = Format(TimeOfDay, "HH:mm:ss") & ",AGING STOP"
                                        Call Save_CSV(tmpData(1), tString)
                                    End If
                                Else
                                    If Val(tmpData(2)) = 1 Then
                                        tString = vbCrLf & "START TIME,CH,SC,EXT,AMP,CT"
                                        txbCmdWindow(Val(tmpData(1))).AppendText(tString)
                                    Else
                                        tString = vbCrLf & TimeOfDay & " AGING STOP"
                                        txbCmdWindow(Val(tmpData(1))).AppendText(tString)
                                        tString = Format(TimeOfDay, "HH:mm:ss") & ",AGING STOP"
                                        Call Save_CSV(tmpData(1), tString)
                                    End If
                                End If
                            End If
                        Case "aerror"
                            ' AGING ERROR
                            If EnableRunTime(Val(tmpData(1))) = True Then
                                ' The channel is stopped first, so the error text below replaces
                                ' the pass or fail text that cmdRunButton just set. Its CSV gets
                                ' both lines.
                                Call cmdRunButton(Val(tmpData(1)))
                                ' The box pads the code to three digits, so 7 shows as "ERR007".
                                ' The window and CSV use the raw field, giving "ERR7".
                                txbInfoBox(Val(tmpData(1))).Text = "ERR" & Format(Val(tmpData(2)), "000")
                                txbInfoBox(Val(tmpData(1))).BackColor = Color.DarkOrange
                                txbInfoBox(Val(tmpData(1))).Refresh()
                                If txbCmdWindow(Val(tmpData(1))).Text = "" Then
                                    tString = TimeOfDay & " " & "ERR" & tmpData(2)
                                    txbCmdWindow(Val(tmpData(1))).AppendText(tString)
                                Else
                                    tString = vbCrLf & TimeOfDay & " " & "ERR" & tmpData(2)
                                    txbCmdWindow(Val(tmpData(1))).AppendText(tString)
                                End If
                                tString = Format(TimeOfDay, "HH:mm:ss") & ",ERR" & tmpData(2)
                                Call Save_CSV(tmpData(1), tString)
                            End If
                    End Select
                End If
                Return True
            Else
                MsgBox("통신 포트가 열리지 않았습니다.")
                Return True
            End If
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Polls the port each tick: it reads one line, then checks each running channel for silence.
    ''' </summary>
    Private Sub cmdTimer_Tick(sender As Object, e As EventArgs) Handles cmdTimer.Tick
        If SerialPort1.IsOpen = True Then
            Call ReceiveData()

            Dim tmpString As String

            For i = 1 To CNT_CH
                If btnRun(i).Text = "중지" Then
                    ' A channel whose command window is still empty after 10 ticks never received
                    ' its start reply or any data. It is stopped and overwritten with an error
                    ' status.
                    If (txbCmdWindow(i).Text = "") And (RunTime(i) >= 10) Then
                        Call cmdRunButton(i)
                        txbInfoBox(i).Text = "에러"
                        txbInfoBox(i).BackColor = Color.DarkOrange
                        txbInfoBox(i).Refresh()
                        tmpString = Format(TimeOfDay, "HH:mm:ss") & ",ERROR"
                        Call Save_CSV(i, tmpString)
                    End If
                    ' preVal holds the last shot count seen, and preValTime holds the RunTime when
                    ' that count changed. A count that stays the same for 15 ticks stops the
                    ' channel as an error.
                    If (preVal(i) = Val(txbShotCnt(i).Text)) Then
                        If (RunTime(i) - preValTime(i)) >= 15 Then
                            Call cmdRunButton(i)
                            txbInfoBox(i).Text = "에러"
                            txbInfoBox(i).BackColor = Color.DarkOrange
                            txbInfoBox(i).Refresh()
                            tmpString = Format(TimeOfDay, "HH:mm:ss") & ",ERROR"
                            Call Save_CSV(i, tmpString)
                        End If
                    Else
                        ' A new count restarts the 15-tick window, measured from the current
                        ' RunTime.
                        preVal(i) = Val(txbShotCnt(i).Text)
                        preValTime(i) = RunTime(i)
                    End If
                End If
            Next
        End If
    End Sub
#End Region

#Region "Button Control"
    ''' <summary>
    ''' Running channels are stopped while the port is still open, so each gets its verdict and
    ''' disable command before Close. exit_Process runs even if this fails.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Try
            If cmdSerial.Text = "닫기" Then
                For i = 1 To CNT_CH
                    If btnRun(i).Text = "중지" Then
                        Call cmdRunButton(i)
                    Else : End If
                Next i
                SerialPort1.Close()
            Else : End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        exit_Process()
    End Sub

    '*************** 통전시작 버튼 ********************
    Private Sub btnRunButton1_Click(sender As Object, e As EventArgs) Handles btnRun1.Click
        ' Each run button handler passes its own fixed channel number, from 1 to 10.
        Call cmdRunButton(1)
    End Sub
    Private Sub btnRun2_Click(sender As Object, e As EventArgs) Handles btnRun2.Click
        Call cmdRunButton(2)
    End Sub
    Private Sub btnRun3_Click(sender As Object, e As EventArgs) Handles btnRun3.Click
        Call cmdRunButton(3)
    End Sub
    Private Sub btnRun4_Click(sender As Object, e As EventArgs) Handles btnRun4.Click
        Call cmdRunButton(4)
    End Sub
    Private Sub btnRun5_Click(sender As Object, e As EventArgs) Handles btnRun5.Click
        Call cmdRunButton(5)
    End Sub
    Private Sub btnRun6_Click(sender As Object, e As EventArgs) Handles btnRun6.Click
        Call cmdRunButton(6)
    End Sub
    Private Sub btnRun7_Click(sender As Object, e As EventArgs) Handles btnRun7.Click
        Call cmdRunButton(7)
    End Sub
    Private Sub btnRun8_Click(sender As Object, e As EventArgs) Handles btnRun8.Click
        Call cmdRunButton(8)
    End Sub
    Private Sub btnRun9_Click(sender As Object, e As EventArgs) Handles btnRun9.Click
        Call cmdRunButton(9)
    End Sub
    Private Sub btnRun10_Click(sender As Object, e As EventArgs) Handles btnRun10.Click
        Call cmdRunButton(10)
    End Sub


#End Region
#Region "Click Event"
    ''' <summary>
    ''' Clicking a limit field clears it for typing only while no channel is running. A locked field
    ''' keeps its value.
    ''' </summary>
    Private Sub txbDevTemp_Click(sender As Object, e As EventArgs) Handles txbDevTemp.Click
        If txbDevTemp.ReadOnly = False Then
            txbDevTemp.Text = ""
        Else : End If
    End Sub

    Private Sub txbCartTemp_Click(sender As Object, e As EventArgs) Handles txbCartTemp.Click
        If txbCartTemp.ReadOnly = False Then
            txbCartTemp.Text = ""
        Else : End If
    End Sub

    Private Sub txbShotCount_Click(sender As Object, e As EventArgs) Handles txbShotCount.Click
        If txbShotCount.ReadOnly = False Then
            txbShotCount.Text = ""
        Else : End If
    End Sub
#End Region
End Class
