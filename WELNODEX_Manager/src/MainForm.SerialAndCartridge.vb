' Runs the main form's serial link to a device and its cartridge read. On load it lists the COM
' ports, greys the data fields and fills the year and month fields, then refreshes both barcodes.
' Opening the port colours the fields and enables the settings groups; closing reverses this.
' Commands go out through SendData and replies come back through ReceiveData, which leaves the
' reply line in rxMessage. btnRdCart_Click sends two bracketed commands this way and checks each
' reply before showing it.
Imports System.IO.Ports

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub systemTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles systemTimer.Tick
        ' Assigning Now to Text converts the date and time to a string using the current culture.
        lblTime.Text = Now
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        ' exit_Process ends the whole application with End, so nothing after this call runs.
        exit_Process()
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim buff() As String
        Dim i As Integer

        '날짜 정보
        Dim YearUD, MonthUD As String

        ' The port list is read once here and only refreshed again when the port is closed in
        ' cmdSerial_Click.
        buff = SerialPort.GetPortNames
        For i = 1 To buff.Length
            cboComPort.Items.Add(buff(i - 1))
        Next i

        ' Every data field starts grey and is only given a colour after the port opens
        ' successfully.
        txbCartFrq.BackColor = Color.WhiteSmoke

        txbCartPower.BackColor = Color.WhiteSmoke

        txbShot.BackColor = Color.WhiteSmoke

        txbMaxShot.BackColor = Color.WhiteSmoke

        txbBarcode.BackColor = Color.WhiteSmoke

        txbFactory.BackColor = Color.WhiteSmoke

        nudYear.BackColor = Color.WhiteSmoke

        nudMonth.BackColor = Color.WhiteSmoke

        nudSN.BackColor = Color.WhiteSmoke

        txbAbroad.BackColor = Color.WhiteSmoke

        txbAgency.BackColor = Color.WhiteSmoke

        txbFront.BackColor = Color.WhiteSmoke

        txbRear.BackColor = Color.WhiteSmoke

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

        cboComPort.Text = "PRESS!"

        '현재 년도 월 가져오기
        YearUD = Year(Now)
        ' Mid keeps the third and fourth characters of the four-digit year, so only its last two
        ' digits reach the year fields.
        nudYear.Text = Microsoft.VisualBasic.Mid(YearUD, 3, 2) '년도 2자리 + 일련번호 3자리
        nudYearDev.Text = Microsoft.VisualBasic.Mid(YearUD, 3, 2)

        MonthUD = Month(Now)

        ' Pads single-digit months so the field always holds two characters, for example 7 becomes
        ' "07".
        If Len(MonthUD) < 2 Then
            MonthUD = "0" & MonthUD
        End If
        nudMonth.Text = MonthUD
        nudMonthDev.Text = MonthUD

        ' Called after the year and month fields are filled, so both barcode refreshes see those
        ' values.
        updateBarcode()
        updateBarcodeDev()

    End Sub

    Private Sub cmdSerial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSerial.Click
        Dim buff() As String
        Dim i As Integer

        ' Only an empty selection is rejected here; any other text, including the "PRESS!"
        ' placeholder, goes on to the open attempt.
        If cboComPort.Text = "" Then
            MsgBox("통신 Port를 선택하여 주세요.")

        Else
            If cmdSerial.Text = "열기" Then 'Control 버튼 Text 값이 열기 상태인경우(1. 열기 상태시 , 시리얼 포트 에러로 닫힐때 )
                If SerialPort1.IsOpen = False Then
                    ' Port settings must be applied before Open, because they take the port name
                    ' from the combo box.
                    Call ComportSetup()
                    Try
                        SerialPort1.Open()

                        ' The caption flip is what switches the next click to the close branch, so
                        ' it only happens after Open succeeds.
                        cmdSerial.Text = "닫기"
                        cboComPort.Enabled = False


                        gpbCartSet.Enabled = True
                        tbcDevice.Enabled = True

                        ' Fields get colours only while the port is open; the close branch sets
                        ' them back to WhiteSmoke.
                        txbBarcode.BackColor = Color.FromArgb(&HC0, &HFF, &HFF)

                        txbFactory.BackColor = Color.FromArgb(&HFF, &HFF, &HC0)

                        nudYear.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)

                        nudMonth.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)

                        nudSN.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)

                        txbAbroad.BackColor = Color.FromArgb(&HFF, &HC0, &H80)

                        txbAgency.BackColor = Color.FromArgb(&HC0, &HC0, &H0)

                        txbFront.BackColor = Color.FromArgb(&HFF, &HFF, &H80)

                        txbRear.BackColor = Color.FromArgb(&HC0, &HC0, &HFF)

                        txbCartFrq.BackColor = Color.FromArgb(&HFF, &HC0, &H80)

                        txbCartPower.BackColor = Color.FromArgb(&HFF, &HC0, &HC0)

                        txbShot.BackColor = Color.FromArgb(&HFF, &HC0, &HFF)

                        txbMaxShot.BackColor = Color.FromArgb(&HC0, &HC0, &HFF)

                        txbBarcodeDev.BackColor = Color.FromArgb(&HC0, &HFF, &HFF)

                        txbFactoryDev.BackColor = Color.FromArgb(&HFF, &HFF, &HC0)

                        nudYearDev.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)

                        nudMonthDev.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)

                        nudSNDev.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)

                        txbAbroadDev.BackColor = Color.FromArgb(&HFF, &HC0, &H80)

                        txbAgencyDev.BackColor = Color.FromArgb(&HC0, &HC0, &H0)

                        txbRuntime.BackColor = Color.FromArgb(&HFF, &HFF, &HC0)

                        txbReadyTime.BackColor = Color.FromArgb(&HFF, &HE0, &HC0)

                        txbRFCnt.BackColor = Color.FromArgb(&HFF, &H80, &H80)

                        txbErrCnt.BackColor = Color.FromArgb(&HFF, &HC0, &H80)

                        txbRunMode.BackColor = Color.FromArgb(&HC0, &HC0, &H0)

                    Catch ex As Exception
                        ' When Open fails, the caption, combo box and group states stay unchanged,
                        ' so the form remains in its closed state.
                        MsgBox(ex.Message)
                    End Try


                End If
            Else 'Control 버튼 Text 값이 닫기 상태인경우
                Try
                    cmdSerial.Text = "열기"
                    cboComPort.Enabled = True

                    gpbCartSet.Enabled = False
                    tbcDevice.Enabled = False
                    ' The port is closed before the list is rebuilt, so the freed port is listed
                    ' again along with any ports added or removed while it was open.
                    SerialPort1.Close()
                    cboComPort.Items.Clear()
                    buff = SerialPort.GetPortNames
                    For i = 1 To buff.Length
                        cboComPort.Items.Add(buff(i - 1))
                    Next i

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

                    ' Hides the result boxes from earlier reads so no stale SUCCESS or FAIL is
                    ' left showing after a reconnect.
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
        End If

    End Sub

    Private Sub ComportSetup()
        With SerialPort1
            .PortName = cboComPort.Text
            ' Fixed 8-N-1 framing at 230400 baud with no flow control; the device must use the
            ' same settings.
            .BaudRate = 230400
            .DataBits = 8
            .Parity = Parity.None
            .StopBits = StopBits.One
            .Handshake = Handshake.None
        End With
    End Sub

    Sub Delay(ByVal Delaytime As Integer)
        Const Init_value = 0
        Dim Start_time, wait_time As Integer
        wait_time = Init_value
        Start_time = Init_value
        Start_time = GetTickCount
        wait_time = GetTickCount
        ' Busy-waits until the tick count has advanced by Delaytime, calling DoEvents on each pass
        ' so the form keeps repainting and handling input meanwhile.
        While (wait_time - Start_time < Delaytime)
            wait_time = GetTickCount
            Application.DoEvents()
        End While
    End Sub


    Private Sub exit_Process()
        Try
            ' If Close throws, the message is shown and End is never reached.
            SerialPort1.Close()
            End
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        exit_Process()
    End Sub

    ''' <summary>
    ''' Returns True on failure and False on success, which is the convention every caller tests
    ''' through retErr.
    ''' </summary>
    Private Function SendData(ByVal SendMessage As String) As Boolean
        Try
            If (SerialPort1.IsOpen) Then 'SerialPort1
                ' Clears both buffers before each command so leftover bytes from an earlier
                ' exchange are not read as this command's reply.
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                SerialPort1.WriteTimeout = SerialPort.InfiniteTimeout

                ' WriteLine adds the port's NewLine string after the message, which ends the
                ' command.
                SerialPort1.WriteLine(SendMessage)

            Else
                MsgBox("통신 포트가 열리지 않았습니다.")
                ' A closed port also reports failure, after the message box.
                Return True
            End If
        Catch ex As Exception
            Return True
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Uses the same True-on-failure convention as SendData; on success the reply line is left in
    ''' rxMessage.
    ''' </summary>
    Private Function ReceiveData() As Boolean
        Dim ReadTimeTmp As Integer

        Try
            If (SerialPort1.IsOpen) Then 'SerialPort1
                ' A caller sets setTimeout before each read; zero falls back to DefalutTimeout.
                If setTimeout <> 0 Then
                    ReadTimeTmp = setTimeout
                Else
                    ReadTimeTmp = DefalutTimeout
                End If

                ' Cleared first, so a failed or timed-out read leaves rxMessage empty.
                rxMessage = ""

                '송수신 딜레이 타임 설정
                SerialPort1.ReadTimeout = ReadTimeTmp

                ' ReadLine blocks until a NewLine arrives or the timeout expires; a timeout
                ' throws, and the Catch turns it into a True return.
                rxMessage = SerialPort1.ReadLine
                Return False
            Else
                MsgBox("통신 포트가 열리지 않았습니다.")
                Return True
            End If
        Catch ex As Exception
            Return True
        End Try
    End Function

    Private Sub rdbCT015_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCT015.CheckedChanged
        ' The handler exits only when neither cartridge option is checked; otherwise the barcode
        ' and shot count are refreshed for the current choice.
        If (rdbCT015.Checked = False And rdbCT030.Checked = False) Then
            Exit Sub
        End If
        ' Same refresh as the other option's handler, kept in the same order: barcode first, then
        ' shot count.
        updateBarcode()
        upDateShotCount()
    End Sub

    Private Sub rdbCT030_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbCT030.CheckedChanged
        If (rdbCT015.Checked = False And rdbCT030.Checked = False) Then
            Exit Sub
        End If
        updateBarcode()
        upDateShotCount()
    End Sub

    Private Sub btnRdCart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdCart.Click
        Dim retVal As String
        Dim rxStx As String
        Dim rxEtx As String

        ' Refresh forces a repaint now, because the serial calls below block the UI thread until
        ' they finish.
        txbCartBox.Visible = True
        txbCartBox.Text = "RUNNING"
        txbCartBox.BackColor = Color.GreenYellow
        txbCartBox.Refresh()

        txbCartFrq.Text = ""
        txbCartFrq.Refresh()
        txbCartPower.Text = ""
        txbCartPower.Refresh()

        Try

            ' tmpCmdMessage holds the bare command name; the reply must echo it right after the
            ' opening bracket.
            tmpCmdMessage = "cartfreq"

            cmdMessage = "[sb" & tmpCmdMessage & "]"

            ' The command is sent as "[sbcartfreq]".
            retErr = SendData(cmdMessage)

            Dim i As Integer = 0

            If (retErr = True) Then
                GoTo ERROR_CART
            End If

            setTimeout = 1500
            retErr = ReceiveData()
            i = i + 1

            If (retErr = True) Then
                GoTo ERROR_CART
            End If

            ' If the reply has no "]", InStr gives 0 and Mid with a start of 0 throws, which the
            ' Catch sends to ERROR_CART.
            rxStx = Mid(rxMessage, 1, 1)
            rxEtx = Mid(rxMessage, InStr(rxMessage, "]", vbBinaryCompare), 1)

            ' Takes Len(tmpCmdMessage) characters after the "[" to check that the reply echoes the
            ' command name, which is 8 characters for "cartfreq".
            retVal = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If retVal = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                'OK 상태 일 경우
                retVal = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                ' A reply in the right format can still carry "fail" as its value, and that is
                ' treated as an error.
                If retVal = "fail" Then
                    GoTo ERROR_CART
                End If

                txbCartFrq.Text = retVal
            Else
                GoTo ERROR_CART
            End If

            '파워 정보
            tmpCmdMessage = "ctpower"

            cmdMessage = "[sb" & tmpCmdMessage & "]"

            ' A failure from here on keeps the frequency already shown, while the power field
            ' stays empty.
            retErr = SendData(cmdMessage)

            i = 0

            If (retErr = True) Then
                GoTo ERROR_CART
            End If

            setTimeout = 1500
            retErr = ReceiveData()
            i = i + 1

            If (retErr = True) Then
                GoTo ERROR_CART
            End If

            rxStx = Mid(rxMessage, 1, 1)
            rxEtx = Mid(rxMessage, InStr(rxMessage, "]", vbBinaryCompare), 1)
            retVal = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If retVal = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                'OK 상태 일 경우
                retVal = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                If retVal = "fail" Then
                    GoTo ERROR_CART
                End If
                ' Val reads the leading number and the result is divided by 100 for display, so
                ' "250" is shown as "2.5".
                txbCartPower.Text = CStr(Val(retVal) / 100)
            Else
                GoTo ERROR_CART
            End If

            ' SUCCESS is set only after both replies have passed every check.
            txbCartBox.Text = "SUCCESS"
            txbCartBox.BackColor = Color.Green
        Catch ex As Exception
            GoTo ERROR_CART
        End Try

        ' Jumps over the error label so the success path goes straight to the shared cleanup at
        ' NORMAL_END.
        GoTo NORMAL_END
ERROR_CART:
        'Error 상태 일 경우 
        txbCartBox.Text = "FAIL"
        txbCartBox.BackColor = Color.Red
        txbCartFrq.Refresh()
        txbCartPower.Refresh()
' Both the success path and ERROR_CART end here, so the buttons are always re-enabled and the
' status box repainted.
NORMAL_END:
        btnRdCart.Enabled = True
        btnWrCart.Enabled = True
        txbCartBox.Refresh()
    End Sub
End Class
