' Handles the serial link to the device and the cartridge and shot read/write buttons on the main
' form. The connect button toggles between opening SerialPort1, after ComportSetup fixes 230400
' baud with 8 data bits, no parity and one stop bit, and closing it. Opening and closing also
' enable or disable the device controls and tint them to match. Each command handler builds a text
' frame "[sb<name>]" or "[sb<name> <value>]", sends it with SendData, then calls ReceiveData,
' which leaves the reply line in the form-level rxMessage. Replies are checked for the form
' "[<name> <payload>]", and the payload between the first space and the first "]" is shown or
' compared with "fail" or "success". Both helpers return True on error, and the handlers then jump
' to a FailProc label that turns the status box red.
Imports Microsoft.VisualBasic.FileIO
Imports System.Threading
Imports System.IO.Ports

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One button serves as both connect and disconnect, and its caption decides which branch runs:
    ''' "열기" opens the port, anything else closes it.
    ''' </summary>
    Private Sub cmdSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSerial.Click
        Dim PortList() As String
        Dim PortCnt As Integer

        ' This guard runs before either branch, so closing also needs a port name in the combo
        ' box; the box is only disabled while open, so its text stays set.
        If cboComPort.Text = "" Then
            MsgBox("통신 Port를 선택하여 주세요.")
            Exit Sub
        End If
        '-----------------------------------------------------
        If cmdSerial.Text = "열기" Then
            ' If the caption says open but the port is already open, the click does nothing.
            If SerialPort1.IsOpen = False Then
                ' Port settings are applied before Open, because SerialPort does not allow its
                ' PortName to change while it is open.
                Call ComportSetup()
                Try
                    SerialPort1.Open()
                    ' The caption and control states change only after Open succeeds, so a failed
                    ' Open shows the message and leaves the form in its closed state.
                    cmdSerial.Text = "닫기"
                    cboComPort.Enabled = False          '포트 변경 불가
                    gpbCartSet.Enabled = True           '버튼_Cartrige Read/Write
                    tbcDevice.Enabled = True
                    ' These tints mark the fields usable while connected; the close branch resets
                    ' the same controls to WhiteSmoke.
                    txbBarcode.BackColor = Color.FromArgb(192, 255, 255)
                    txbFactory.BackColor = Color.FromArgb(255, 255, 192)
                    nudYear.BackColor = Color.FromArgb(255, 224, 192)
                    nudMonth.BackColor = Color.FromArgb(255, 224, 192)
                    nudSN.BackColor = Color.FromArgb(255, 224, 192)
                    txbAbroad.BackColor = Color.FromArgb(255, 192, 128)
                    txbAgency.BackColor = Color.FromArgb(192, 192, 0)
                    txbFront.BackColor = Color.FromArgb(255, 255, 128)
                    txbRear.BackColor = Color.FromArgb(192, 192, 255)
                    txbCartFrq.BackColor = Color.FromArgb(255, 192, 128)
                    txbCartPower.BackColor = Color.FromArgb(255, 192, 192)
                    txbShot.BackColor = Color.FromArgb(255, 192, 255)
                    txbMaxShot.BackColor = Color.FromArgb(192, 192, 255)
                    txbBarcodeDev.BackColor = Color.FromArgb(192, 255, 255)
                    txbFactoryDev.BackColor = Color.FromArgb(255, 255, 192)
                    nudYearDev.BackColor = Color.FromArgb(255, 224, 192)
                    nudMonthDev.BackColor = Color.FromArgb(255, 224, 192)
                    nudSNDev.BackColor = Color.FromArgb(255, 224, 192)
                    txbAbroadDev.BackColor = Color.FromArgb(255, 192, 128)
                    txbAgencyDev.BackColor = Color.FromArgb(192, 192, 0)
                    txbRuntime.BackColor = Color.FromArgb(255, 255, 192)
                    txbReadyTime.BackColor = Color.FromArgb(255, 224, 192)
                    txbRFCnt.BackColor = Color.FromArgb(255, 128, 128)
                    txbErrCnt.BackColor = Color.FromArgb(255, 192, 128)
                    txbRunMode.BackColor = Color.FromArgb(192, 192, 0)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            Try
                ' The UI is switched back to closed before Close is called, so it is already in
                ' the closed state if Close throws.
                cmdSerial.Text = "열기"
                cboComPort.Enabled = True
                gpbCartSet.Enabled = False          '버튼_Cartrige Read/Write
                tbcDevice.Enabled = False
                SerialPort1.Close()
                cboComPort.Items.Clear()
                ' The list is rebuilt on every close, so ports attached since the last close show
                ' up. The loop runs 1 to Length and indexes with PortCnt - 1, so an empty array
                ' adds nothing.
                PortList = SerialPort.GetPortNames()
                For PortCnt = 1 To PortList.Length
                    cboComPort.Items.Add(PortList(PortCnt - 1))
                Next
                txbBarcode.BackColor = Color.WhiteSmoke
                txbFactory.BackColor = Color.WhiteSmoke
                nudYear.BackColor = Color.WhiteSmoke
                nudMonth.BackColor = Color.WhiteSmoke
                nudSN.BackColor = Color.WhiteSmoke
                txbAbroad.BackColor = Color.WhiteSmoke
                txbAgency.BackColor = Color.WhiteSmoke
                txbFront.BackColor = Color.WhiteSmoke
                txbRear.BackColor = Color.WhiteSmoke
                txbCartFrq.BackColor = Color.WhiteSmoke
                txbCartPower.BackColor = Color.WhiteSmoke
                txbShot.BackColor = Color.WhiteSmoke
                txbMaxShot.BackColor = Color.WhiteSmoke

                txbBarcodeDev.BackColor = Color.WhiteSmoke
                txbFactoryDev.BackColor = Color.WhiteSmoke
                nudYearDev.BackColor = Color.WhiteSmoke
                nudMonthDev.BackColor = Color.WhiteSmoke
                nudSNDev.BackColor = Color.WhiteSmoke
                txbAbroadDev.BackColor = Color.WhiteSmoke
                txbAgencyDev.BackColor = Color.WhiteSmoke
                txbRuntime.BackColor = Color.WhiteSmoke
                txbReadyTime.BackColor = Color.WhiteSmoke
                txbRFCnt.BackColor = Color.WhiteSmoke
                txbErrCnt.BackColor = Color.WhiteSmoke
                txbRunMode.BackColor = Color.WhiteSmoke

                ' Hides the result boxes so RUNNING, SUCCESS or FAIL from the last session do not
                ' stay visible.
                txbAuthBox.Visible = False
                txbInfoBox.Visible = False
                txbLocalBox.Visible = False
                txbSensorBox.Visible = False
                txbCartBox.Visible = False
                txbShotBox.Visible = False

                txbAuthBoxDev.Visible = False
                txbInfoBoxDev.Visible = False

                txbDevInfoBox.Visible = False

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen port name and fixes the line format to 230400 baud, 8N1, with no flow
    ''' control; cmdSerial_Click calls it only while the port is closed.
    ''' </summary>
    Private Sub ComportSetup()
        With SerialPort1
            .PortName = cboComPort.Text
            .BaudRate = 230400
            .DataBits = 8
            .Parity = Parity.None
            .StopBits = StopBits.One
            .Handshake = Handshake.None
        End With
    End Sub
    ''' <summary>
    ''' Waits by polling GetTickCount until the difference from the start reaches Delaytime.
    ''' Application.DoEvents keeps the form painting and answering input meanwhile, so other
    ''' handlers can run before Delay returns.
    ''' </summary>
    Public Sub Delay(ByVal Delaytime As Integer)
        Dim startTime As Integer = 0
        Dim nowTime As Integer = 0

        startTime = GetTickCount
        nowTime = GetTickCount
        Do While (nowTime - startTime) < Delaytime
            nowTime = GetTickCount
            Application.DoEvents()
        Loop
    End Sub
    ''' <summary>
    ''' Closes the port and then runs End, which stops the program at once without the normal form
    ''' closing path; the Catch shows the message only if Close throws first.
    ''' </summary>
    Private Sub exit_Process()
        Try
            SerialPort1.Close()
            End
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Call exit_Process()
    End Sub

    ''' <summary>
    ''' Returns False when the frame was written and True on any failure, the same error-is-True
    ''' convention as ReceiveData and the handlers' retErr checks.
    ''' </summary>
    Private Function SendData(ByVal SendMessage As String) As Boolean
        Try
            If SerialPort1.IsOpen = True Then
                ' Both buffers are emptied before each command, so a late or leftover reply from
                ' an earlier command cannot be read as the answer to this one.
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                SerialPort1.WriteTimeout = SerialPort.InfiniteTimeout
                ' WriteLine adds the port's NewLine after the frame, and the infinite write
                ' timeout lets the write wait as long as it needs.
                SerialPort1.WriteLine(SendMessage)
            Else
                MsgBox("통신 포트가 열리지 않았습니다.")
                ' A closed port counts as an error here as well, but it also gets a message box,
                ' unlike a failed write, which returns True with no message.
                Return True
            End If
        Catch ex As Exception
            Return True
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Reads one reply line into the form-level rxMessage and returns False on success; a timeout
    ''' or any other exception returns True.
    ''' </summary>
    Private Function ReceiveData() As Boolean
        Try
            If SerialPort1.IsOpen = True Then     '포트가 열려 있으면
                Dim timeLocal As Integer

                ' A nonzero setTimeout wins over DefalutTimeout. It is not reset here, so the last
                ' value a caller set stays in effect for later reads.
                If setTimeout <> 0 Then
                    timeLocal = setTimeout   '설정값을 타이마우세성 변수에 할당
                Else
                    timeLocal = DefalutTimeout
                End If

                ' Clearing rxMessage first means a failed read leaves an empty string rather than
                ' the previous reply.
                rxMessage = ""
                SerialPort1.ReadTimeout = timeLocal    '이 시간동안 수신이 없으면 에러발생
                ' ReadLine blocks until the NewLine arrives or ReadTimeout ms pass; a timeout
                ' raises an exception, which the Catch turns into True.
                rxMessage = SerialPort1.ReadLine       '문자열 수신시 메시지 변수에 할당
                Return False
            Else
                MsgBox("통신 포트가 열리지 않았습니다.")          '포트가 열려 있지 않으면
                Return True
            End If
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' CheckedChanged fires both when a button becomes checked and when it becomes unchecked, so
    ''' the guard skips only the case where neither is checked. A switch between the two can run the
    ''' updates twice.
    ''' </summary>
    Private Sub rdbCT015_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCT015.CheckedChanged
        If rdbCT015.Checked = False And rdbCT030.Checked = False Then
            Exit Sub
        Else
            Call updateBarcode()
            Call upDateShotCount()
        End If
    End Sub

    Private Sub rdbCT030_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCT030.CheckedChanged
        If rdbCT015.Checked = False And rdbCT030.Checked = False Then
            Exit Sub
        Else
            Call updateBarcode()
            Call upDateShotCount()
        End If
    End Sub

    ''' <summary>
    ''' Reads the cartridge frequency and power with two query frames, "cartfreq" then "ctpower",
    ''' and stops at the first failure. Both text boxes are cleared first, so a failure leaves them
    ''' blank or with only the frequency filled.
    ''' </summary>
    Private Sub btnRdCart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdCart.Click
        Dim rxStr As String
        Dim rxStx As String
        Dim rxEtx As String
        Dim readCnt As Integer
        Dim tmpStr As String

        txbCartBox.Visible = True     'Command box
        txbCartBox.Text = "RUNNING"
        txbCartBox.BackColor = Color.GreenYellow
        txbCartBox.Refresh()
        txbCartFrq.Text = ""
        txbCartFrq.Refresh()
        txbCartPower.Text = ""
        txbCartPower.Refresh()

        Try
            tmpCmdMessage = "cartfreq"
            ' The query frame has no value part, for example "[sbcartfreq]".
            cmdMessage = "[sb" & tmpCmdMessage & "]"
            retErr = SendData(cmdMessage)   'Command Send
            readCnt = 0
            If retErr = True Then GoTo FailProc
            ' setTimeout is set before each ReceiveData call, giving each reply 1500 ms.
            setTimeout = 1500 '1.5 sec
            retErr = ReceiveData()
            readCnt += 1
            If retErr = True Then GoTo FailProc

            ' The checks need "[" first, the command name right after it and a "]" somewhere. If
            ' there is no "]", InStr gives 0 and Mid with start 0 throws, which the Catch sends to
            ' FailProc.
            rxStx = Mid(rxMessage, 1, 1)
            rxEtx = Mid(rxMessage, (InStr(rxMessage, "]")), 1)
            rxStr = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If rxStr = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                ' Payload is the text between the first space and the first "]". For "[ctpower
                ' 25]" the space is at 9 and "]" at 12, so Mid(rx, 10, 12 - 9 - 1) gives "25".
                tmpStr = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                ' The device reports a failed query with the payload "fail", which is treated the
                ' same as a timeout.
                If tmpStr = "fail" Then GoTo FailProc
                txbCartFrq.Text = tmpStr
            Else
                GoTo FailProc
            End If

            tmpCmdMessage = "ctpower"
            cmdMessage = "[sb" & tmpCmdMessage & "]"
            retErr = SendData(cmdMessage)   'Command Send
            readCnt = 0
            If retErr = True Then GoTo FailProc
            setTimeout = 1500 '1.5 sec
            retErr = ReceiveData()
            readCnt += 1
            If retErr = True Then GoTo FailProc

            rxStx = Mid(rxMessage, 1, 1)
            rxEtx = Mid(rxMessage, (InStr(rxMessage, "]")), 1)
            rxStr = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If rxStr = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                tmpStr = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                If tmpStr = "fail" Then GoTo FailProc
                ' Power is sent as hundredths, so a payload of "25" is shown as 0.25.
                txbCartPower.Text = Val(tmpStr) / 100
            Else
                GoTo FailProc
            End If

            '----------------------------------------------------------

            txbCartBox.Text = "SUCCESS"
            txbCartBox.BackColor = Color.Green
        Catch ex As Exception
            ' Any exception, including a bad Mid argument from a malformed reply, ends in the same
            ' FailProc as a timeout.
            GoTo FailProc
        End Try
        GoTo EndProc

' Both the error path and the success path meet at EndProc, which re-enables the read and write
' buttons.
FailProc:
        txbCartBox.Text = "FAIL"
        txbCartBox.BackColor = Color.Red
        txbCartFrq.Refresh()
        txbCartPower.Refresh()
EndProc:
        btnRdCart.Enabled = True
        btnWrCart.Enabled = True
        txbCartBox.Refresh()
    End Sub

    ''' <summary>
    ''' Writes frequency and power with "[sbcartfreq &lt;text&gt;]" then "[sbctpower &lt;n&gt;]".
    ''' Each write must get back "[&lt;name&gt; success]" before the next step runs.
    ''' </summary>
    Private Sub btnWrCart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrCart.Click
        Dim readCnt As Integer

        Dim rxStr As String
        Dim rxStx As String
        Dim rxEtx As String
        Dim tmpStr As String

        Dim setPwr As Integer

        ' Both values are required, because both frames are always sent in order.
        If txbCartFrq.Text = "" Or txbCartPower.Text = "" Then
            MsgBox("정보가 부족합니다. 빈칸을 채워주세요.")
            Exit Sub
        End If

        ' Frequency text may have at most 6 characters, and power must lie between -0.5 and 0.5,
        ' so the value sent stays within -50 to 50.
        If Len(txbCartFrq.Text) > 6 Or Val(txbCartPower.Text) < -0.5 Or Val(txbCartPower.Text) > 0.5 Then
            MsgBox("입력 정보 형식을 확인해주세요.")
            Exit Sub
        End If

        txbCartBox.Visible = True     'Command box
        txbCartBox.Text = "RUNNING"
        txbCartBox.BackColor = Color.GreenYellow
        txbCartBox.Refresh()

        Try
            tmpCmdMessage = "cartfreq"
            ' Frequency text is sent exactly as typed, after a single space.
            cmdMessage = "[sb" & tmpCmdMessage & " " & txbCartFrq.Text & "]"
            retErr = SendData(cmdMessage)   'Command Send
            readCnt = 0
            If retErr = True Then GoTo FailProc

            setTimeout = 1500 '1.5 sec
            retErr = ReceiveData()
            readCnt += 1
            If retErr = True Then GoTo FailProc
            rxStx = Mid(rxMessage, 1, 1)
            rxEtx = Mid(rxMessage, (InStr(rxMessage, "]")), 1)
            If Mid(rxMessage, 2, Len(tmpCmdMessage)) = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                ' The reply payload must be exactly "success"; any other text, including "fail",
                ' goes to FailProc.
                If Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1) <> "success" Then       'Space + "success" + "]"
                    GoTo FailProc
                End If
            Else
                GoTo FailProc
            End If

            ' Converts to the hundredths the device uses: 0.25 becomes 25. The Integer assignment
            ' rounds, so 0.255 gives 25.5 and is stored as 26.
            setPwr = Val(txbCartPower.Text) * 100
            tmpCmdMessage = "ctpower"
            cmdMessage = "[sb" & tmpCmdMessage & " " & setPwr & "]"
            retErr = SendData(cmdMessage)   'Command Send
            readCnt = 0
            If retErr = True Then GoTo FailProc

            setTimeout = 1500 '1.5 sec
            retErr = ReceiveData()
            readCnt += 1
            If retErr = True Then GoTo FailProc
            rxStx = Mid(rxMessage, 1, 1)
            rxEtx = Mid(rxMessage, (InStr(rxMessage, "]")), 1)
            If Mid(rxMessage, 2, Len(tmpCmdMessage)) = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                If Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1) <> "success" Then       'Space + "success" + "]"
                    GoTo FailProc
                End If
            Else
                GoTo FailProc
            End If
            txbCartBox.Text = "SUCCESS"
            txbCartBox.BackColor = Color.Green
        Catch ex As Exception
            GoTo FailProc
        End Try
        GoTo EndProc

FailProc:
        ' readCnt tells which step failed: Str gives a leading space, so "Timeout 0" means a send
        ' failed and "Timeout 1" means a read or reply check failed.
        txbCartBox.Text = "Timeout" & Str(readCnt)
        txbCartBox.BackColor = Color.Red
EndProc:
        txbCartBox.Refresh()
    End Sub

    ''' <summary>
    ''' Reads the shot count ("rshotcnt") into txbShot and the maximum ("tshotcnt") into txbMaxShot,
    ''' using the same frame, parse and fail rules as the cartridge read.
    ''' </summary>
    Private Sub btnRdShot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdShot.Click
        Dim rxStr As String
        Dim rxStx As String
        Dim rxEtx As String
        Dim readCnt As Integer
        Dim tmpStr As String

        ' "rshotcnt"  "tshotcnt"
        txbShot.Text = ""
        txbShot.Refresh()
        txbMaxShot.Text = ""
        txbMaxShot.Refresh()


        txbShotBox.Visible = True     'Command box
        txbShotBox.Text = "RUNNING"
        txbShotBox.BackColor = Color.GreenYellow
        txbShotBox.Refresh()

        Try
            tmpCmdMessage = "rshotcnt"
            cmdMessage = "[sb" & tmpCmdMessage & "]"
            retErr = SendData(cmdMessage)   'Command Send
            readCnt = 0
            If retErr = True Then GoTo FailProc
            setTimeout = 1500 '1.5 sec
            retErr = ReceiveData()
            readCnt += 1
            If retErr = True Then GoTo FailProc

            rxStx = Mid(rxMessage, 1, 1)
            rxEtx = Mid(rxMessage, (InStr(rxMessage, "]")), 1)
            rxStr = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If rxStr = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                ' Same payload slice as in the cartridge read: text between the first space and
                ' the first "]".
                tmpStr = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                If tmpStr = "fail" Then GoTo FailProc
                txbShot.Text = tmpStr
            Else
                GoTo FailProc
            End If

            ' The second query runs only if the first reply parsed and was not "fail".
            tmpCmdMessage = "tshotcnt"
            cmdMessage = "[sb" & tmpCmdMessage & "]"
            retErr = SendData(cmdMessage)   'Command Send
            readCnt = 0
            If retErr = True Then GoTo FailProc
            setTimeout = 1500 '1.5 sec
            retErr = ReceiveData()
            readCnt += 1
            If retErr = True Then GoTo FailProc

            rxStx = Mid(rxMessage, 1, 1)
            rxEtx = Mid(rxMessage, (InStr(rxMessage, "]")), 1)
            rxStr = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If rxStr = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                tmpStr = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                If tmpStr = "fail" Then GoTo FailProc
                txbMaxShot.Text = tmpStr
            Else
                GoTo FailProc
            End If

            '----------------------------------------------------------

            txbShotBox.Text = "SUCCESS"
            txbShotBox.BackColor = Color.Green
        Catch ex As Exception
            GoTo FailProc
        End Try
        GoTo EndProc

' Unlike the cartridge read, this path does not re-enable any buttons; it only marks the shot
' status box.
FailProc:
        txbShotBox.Text = "FAIL"
        txbShotBox.BackColor = Color.Red
EndProc:
        txbShotBox.Refresh()
    End Sub
End Class
