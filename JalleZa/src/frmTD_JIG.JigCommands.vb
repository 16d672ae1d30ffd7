' Drives the test jig over the serial port and also sets up the oscilloscope, times waits, routes
' keyboard focus and writes results to the MES database. Each jig command is built as "[name
' args]" plus CR LF and sent with SendData. Most commands then read one reply line through
' PollingReceiveData, which puts the text in the form-level rxMessage and has ParsingData extract
' the name and up to six comma-separated fields. The Boolean Set functions return False when the
' jig echoes exactly what was sent. Waits are busy loops on GetTickCount, so progress output is
' refreshed by hand. Database writes build UPDATE statements and hand them to DBCommand, keyed by
' today's date or by the serial number.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Net.NetworkInformation
Imports MySql.Data.MySqlClient


Partial Public Class frmTD_JIG
    Inherits Form


    ' Invoked when user clicks on the Exit button 
    ' or title bar control box X.
    Private Sub exit_Process()
        ' If Close throws, the message box appears and End is skipped, so the application keeps
        ' running.
        Try
            ' Release the resources held by the SerialPort object.
            cmdSerialPort.Close()

            ' Instructs the application framework to terminate 
            ' the application.
            End
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The text of the four scale and position boxes is appended to the SCPI commands as typed,
    ''' with no number check.
    ''' </summary>
    Private Sub runScopeScale()
        ' 스케일 설정 (tip : 범위 설정 및 0 위치 조정)
        DoCommand(":CHANnel1:SCALe " & txbVSCALE.Text)                  ' CH1 전압 범위 설정
        DoCommand(":CHANnel1:OFFSet " & txbVPOS.Text)                   ' CH1 전압 오프셋 설정
        DoCommand(":TIMebase:SCALe " & txbHSCALE.Text)                  ' 시간 범위 설정
        DoCommand(":TIMebase:POSition " & txbHPOS.Text)                 ' 시간 오프셋 설정
    End Sub

    ''' <summary>
    ''' Tick count at which the current DelayMs wait began; only DelayMs reads it.
    ''' </summary>
    Dim m_DelayStartTime As Long

    ''' <summary>
    ''' Spins on GetTickCount until DelayTime milliseconds have passed since the start mark. It
    ''' holds the calling thread the whole time, so the form does not repaint during the wait.
    ''' SetTime starts at 0, so with a positive start tick and a zero wait the loop still reads the
    ''' clock once before returning.
    ''' </summary>
    Private Sub DelayMs(DelayTime As Long)
        Dim SetTime As Long

        m_DelayStartTime = GetTickCount()
        Do Until SetTime - m_DelayStartTime >= DelayTime    ' Delay Time
            SetTime = GetTickCount()
        Loop
    End Sub

    ''' <summary>
    ''' Waits the settling time typed in txbWaitDelay. After a start stamp it prints one dot per
    ''' tick and blinks txbJudge. It calls Refresh explicitly because DelayMs keeps the form from
    ''' repainting between ticks.
    ''' </summary>
    Private Sub RunStableTime()
        Dim WaitTime As Double
        Dim Cnt_500ms As Long
        Dim Res_500ms As Long

        cmdDisplay("Waiting for stabilization measurement.")
        WaitTime = Val(txbWaitDelay.Text)
        ' The wait is split into TimeLine (500 ms) ticks plus a remainder. For 1750 ms this gives
        ' 3 ticks and 250 ms. Below one tick, only the remainder is waited, and a non-numeric
        ' entry gives 0, so there is no wait.
        Res_500ms = WaitTime Mod TimeLine         ' 500ms에서 나머지 구하기
        ' The count of whole ticks is set only when at least one tick fits. Otherwise Cnt_500ms
        ' stays 0 and the For loop below does not run.
        If WaitTime >= TimeLine Then Cnt_500ms = (WaitTime - Res_500ms) / TimeLine
        Dim mesg As String
        ' The stamp has no line break, so the dots follow it on the same line and the newline
        ' comes after the last tick.
        mesg = Today & " " & TimeOfDay & " Start waiting time."
        txbCmdWindowP2.AppendText(mesg)
        txbCmdWindowP2.Refresh()

        ' 500ms 딜레이 후 "." 표시, Total = 대기시간
        For idx = 1 To Cnt_500ms
            DelayMs(TimeLine)
            mesg = "."
            ' Only odd ticks swap the box between blue and gray, so with 3 ticks the color changes
            ' on ticks 1 and 3. A box that starts in neither color turns blue first.
            If idx Mod 2 Then
                If txbJudge.BackColor = Color.Blue Then txbJudge.BackColor = Color.Gray Else txbJudge.BackColor = Color.Blue
                txbJudge.Refresh()
            End If
            txbCmdWindowP2.AppendText(mesg)
            txbCmdWindowP2.Refresh()

        Next

        txbCmdWindowP2.AppendText(ControlChars.NewLine)
        txbCmdWindowP2.Refresh()
        ' The remainder is waited after the dots, so the total is ticks times TimeLine plus the
        ' remainder, e.g. 3 × 500 + 250 = 1750.
        DelayMs(Res_500ms)
    End Sub

    Dim StartTime As Long
    Dim m_EndTime As Long

    ''' <summary>
    ''' Works as a stopwatch. Call it with True to mark the start, which returns 0, and later with
    ''' False to get the milliseconds since that mark. Several False calls after one True all
    ''' measure from the same mark. Calling False with no earlier True measures from a StartTime of
    ''' 0.
    ''' </summary>
    Private Function MeasureTime(StartEnd As Boolean) As Long
        If StartEnd = True Then
            StartTime = GetTickCount()
            Return (0)
        Else
            m_EndTime = GetTickCount()
            Return (m_EndTime - StartTime)
        End If
    End Function

    Private Sub cmdSerial_Click(sender As Object, e As EventArgs) Handles cmdSerial.Click
        ' btnExit_Click reads this button's caption to decide whether to close the port.
        LoadComportName()
    End Sub

    ' Invoked when user clicks on the Exit button or title bar control box X
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' The port is closed here only when the caption shows the close label. A failure is shown
        ' in a message box, and exit_Process still runs and calls Close again before ending.
        Try
            ' Release the resources held by the SerialPort object.
            If cmdSerial.Text = "닫기" Then cmdSerialPort.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        exit_Process()
    End Sub

    Private Sub TD_JIG_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Each time the form is activated, the cursor returns to the serial number box.
        txbPV_SN.Focus()
    End Sub

    Private Sub txbPV_SN_Click(sender As Object, e As EventArgs) Handles txbPV_SN.Click
        ' On tester 3 a click moves focus to gpbProduct2 and leaves the box unchanged. On any
        ' other tester the click clears the box so a new serial number can be entered.
        If DevNum = 3 Then
            gpbProduct2.Focus()
        Else
            txbPV_SN.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The grade box never keeps focus, whatever DevNum is.
    ''' </summary>
    Private Sub txbGrade_GotFocus(sender As Object, e As EventArgs) Handles txbGrade.GotFocus
        txbPV_SN.Focus()

    End Sub

    ''' <summary>
    ''' This and the following display-box handlers send focus away at once: to gpbProduct2 on
    ''' tester 3 and to txbPV_SN otherwise.
    ''' </summary>
    Private Sub txbCapacitor_GotFocus(sender As Object, e As EventArgs) Handles txbCapacitor.GotFocus
        If DevNum = 3 Then
            gpbProduct2.Focus()
        Else
            txbPV_SN.Focus()
        End If
    End Sub

    Private Sub txbPV_Date_GotFocus(sender As Object, e As EventArgs) Handles txbPV_Date.GotFocus
        If DevNum = 3 Then
            gpbProduct2.Focus()
        Else
            txbPV_SN.Focus()
        End If

    End Sub

    Private Sub txbPV_Freq_GotFocus(sender As Object, e As EventArgs) Handles txbPV_Freq.GotFocus
        ' On testers 1, 3 and 4 the frequency box keeps focus unless auto measurement is ticked.
        ' Tester 2 always lets it keep focus, and any other DevNum always sends focus to the
        ' serial number box.
        If DevNum = 1 Then      ' Tester1
            If chbAutoMeasure.Checked Then txbPV_SN.Focus()
        ElseIf DevNum = 2 Then  ' Tester2
            ' Nothing
        ElseIf DevNum = 3 Then  ' Tester3
            If chbAutoMeasure.Checked Then txbPV_SN.Focus()
        ElseIf DevNum = 4 Then  ' Tester4
            If chbAutoMeasure.Checked Then txbPV_SN.Focus()
        Else
            txbPV_SN.Focus()
        End If

    End Sub

    ' Focus (포커스)
    Private Sub txbPV_Z_GotFocus(sender As Object, e As EventArgs) Handles txbPV_Z.GotFocus
        If DevNum = 3 Then
            gpbProduct2.Focus()
        Else
            txbPV_SN.Focus()
        End If

    End Sub

    Private Sub txbPV_C_GotFocus(sender As Object, e As EventArgs) Handles txbPV_C.GotFocus
        If DevNum = 3 Then
            gpbProduct2.Focus()
        Else
            txbPV_SN.Focus()
        End If
    End Sub

    Private Sub txbPV_R_GotFocus(sender As Object, e As EventArgs) Handles txbPV_R.GotFocus
        If DevNum = 3 Then
            gpbProduct2.Focus()
        Else
            txbPV_SN.Focus()
        End If
    End Sub

    Private Sub chbUseBarcode_GotFocus(sender As Object, e As EventArgs) Handles chbUseBarcode.GotFocus
        txbPV_SN.Focus()
    End Sub

    '---------------------------------------------------------------------------
    ' 함수 설명 --> 시리얼로 들어온 문자열 자르고 명령 수행한다.
    '            인자 : 명령어에 대한 결과값 포함 유무
    '            리턴 : 포트에서 수신된 데이터
    '---------------------------------------------------------------------------
    Private Function ParsingData(CmdInclude As Boolean) As String
        ' Starts as "0", is overwritten with the command name, and then with the returned fields.
        Dim RcvCmdMessage As String = "0"
        ' Index 0 is unused; slots 1 to 6 hold the comma-separated reply fields.
        Dim CmdSplit(6) As String
        Dim OutMsg As String

        Try
            ' Empty input returns False and a line not starting with "[" returns True. Because the
            ' function returns String, these reach callers as the text "False" and "True".
            If rxMessage <> "" Then
                cmdMessage = ""
                If Mid(rxMessage, 1, 1) = "[" Then

                    cmdMessage = Mid(rxMessage, 2, Len(rxMessage))
                    ' Takes the command name between "[" and the first space. For "[setmfreq
                    ' 1234]" the space is at position 10, so 8 characters give "setmfreq". A line
                    ' with no space gives a negative length, Mid throws, and the Catch returns the
                    ' error text.
                    RcvCmdMessage = Mid(cmdMessage, 1, InStr(rxMessage, " ") - 2)

                    ' Keeps what follows the first space, here "1234]", for splitting. The length
                    ' is only an upper bound, and Mid stops at the end of the string.
                    cmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, Len(cmdMessage))
                    ' Each comma ends a field and shortens the remaining text, and the last field
                    ' ends at "]". For "1,0]", slot 1 gets "1" and slot 2 gets "0". Text with
                    ' neither separator stops the loop.
                    For idx = 1 To 6
                        If InStr(cmdMessage, ",") Then
                            CmdSplit(idx) = Mid(cmdMessage, 1, InStr(cmdMessage, ",") - 1)
                            cmdMessage = Mid(cmdMessage, InStr(cmdMessage, ",") + 1, Len(cmdMessage))
                        ElseIf InStr(cmdMessage, "]") Then
                            CmdSplit(idx) = Mid(cmdMessage, 1, InStr(cmdMessage, "]") - 1)
                        Else
                            Exit For
                        End If
                    Next

                    ' rxMessage is cleared before returning so a later call cannot parse the same
                    ' line again.
                    rxMessage = ""
                    If CmdInclude Then OutMsg = RcvCmdMessage & ","   ' 명령어에 대한 결과값 포함
                    ' Most names return field 1 alone. setrlsel and setrlone return fields 1 and 2
                    ' joined by a comma, and ctinitif and cartinfo return all six joined. An
                    ' unknown name returns "Else".
                    Select Case RcvCmdMessage

                        Case "ctabroad"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "cartauth"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "carttdsn"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "tshotcnt"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "rshotcnt"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "setfreq"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "setmfreq"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "setsvfrq"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "getrdfrq"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "runshot"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "setrlsel"
                            RcvCmdMessage = CmdSplit(1) & "," & CmdSplit(2)
                            Return RcvCmdMessage
                        Case "setrlone"
                            RcvCmdMessage = CmdSplit(1) & "," & CmdSplit(2)
                            Return RcvCmdMessage
                        Case "rshdelay"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "runbeep"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "getctcon"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "cartsn"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "rdctconn"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "cartfreq"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "cartmanu"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "ctmodel"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "carttype"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "sethertz"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "setdtype"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "setctype"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "setontim"
                            RcvCmdMessage = CmdSplit(1)
                            Return RcvCmdMessage
                        Case "ctinitif"
                            RcvCmdMessage = CmdSplit(1) & "," & CmdSplit(2) & "," & CmdSplit(3) & "," & CmdSplit(4) & "," & CmdSplit(5) & "," & CmdSplit(6)
                            Return RcvCmdMessage
                        Case "cartinfo"
                            RcvCmdMessage = CmdSplit(1) & "," & CmdSplit(2) & "," & CmdSplit(3) & "," & CmdSplit(4) & "," & CmdSplit(5) & "," & CmdSplit(6)
                            Return RcvCmdMessage
                        Case Else
                            Return "Else"
                    End Select

                Else
                    rxMessage = ""
                    Return True
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            rxMessage = ""
            ' Inside a Catch, Err.Description holds the exception message, so a failure comes back
            ' as text in place of a value.
            Return Err.Description
        End Try

    End Function

    Private Function PollingReceiveData(RdTimeout As Long) As String
        Try
            ' A closed port shows a message, unticks ckbSerialUse and returns "True", which
            ' callers comparing against a sent value treat as a mismatch.
            If cmdSerialPort.IsOpen Then
                rxMessage = ""
                ' ReadTimeout is in milliseconds. If ReadLine gets no full line in time, the
                ' timeout exception is caught and its message is returned instead of a parsed
                ' value.
                cmdSerialPort.ReadTimeout = RdTimeout
                rxMessage = cmdSerialPort.ReadLine()
                Return ParsingData(False)
            Else
                cmdDisplay("통신 포트가 열리지 않았습니다.")
                ckbSerialUse.Checked = False
                Return True
            End If

        Catch ex As Exception
            rxMessage = ""
            Return Err.Description
        End Try

    End Function

    ''' <summary>
    ''' Waits up to 300 ms for the echo but ignores it; SetFrequencyReturn is the variant that
    ''' checks it.
    ''' </summary>
    Private Sub SetFrequency(cmdStr As String)
        tmpCmdMessage = "setmfreq"
        cmdMessage = "[" & tmpCmdMessage & " " & cmdStr & "]" & vbCrLf
        SendData(cmdMessage)                             ' 주파수 설정,측정
        PollingReceiveData(300)
    End Sub

    Public Function SetFrequencyReturn(cmdStr As String) As Boolean
        tmpCmdMessage = "setmfreq"
        cmdMessage = "[" & tmpCmdMessage & " " & cmdStr & "]" & vbCrLf
        SendData(cmdMessage)                             ' 주파수 설정,측정
        Dim strResult As String = PollingReceiveData(300)
        ' False means the jig echoed exactly cmdStr. True covers a different value, a timeout, a
        ' closed port or a parse error. SetCartType, SetDepthType, SetHertzType, SetRelay and
        ' setOnTime follow the same False-on-match rule.
        If strResult = cmdStr Then Return False Else Return True
    End Function

    Public Function SetCartType(cmdStr As String) As Boolean
        tmpCmdMessage = "setctype"
        cmdMessage = "[" & tmpCmdMessage & " " & cmdStr & "]" & vbCrLf
        SendData(cmdMessage)                             ' Cartridge 타입(face 또는 lids )
        Dim strResult As String = PollingReceiveData(TimeLine)
        If strResult = cmdStr Then
            ' An echo of "1" records EYE and any other value records FACE. Power and depth are
            ' cleared, so SetDepthType and SetHertzType must run after this call or their stored
            ' values are lost.
            dot_mes.cartType = If(strResult = 1, "EYE", "FACE")
            dot_mes.power = ""
            dot_mes.depth = ""
            Return False
        Else
            Return True
        End If
    End Function

    Public Function SetDepthType(cmdStr As String) As Boolean
        tmpCmdMessage = "setdtype"
        cmdMessage = "[" & tmpCmdMessage & " " & cmdStr & "]" & vbCrLf
        SendData(cmdMessage)                             ' Depth타입 2.5 , 3.5 , 4.0
        Dim strResult As String = PollingReceiveData(TimeLine)
        If strResult = cmdStr Then
            ' Depth is stored in dot_mes only on a matching echo; a mismatch keeps the previous
            ' value.
            dot_mes.depth = cmdStr
            Return False
        Else
            Return True
        End If
    End Function
    Public Function SetHertzType(cmdStr As String) As Boolean
        tmpCmdMessage = "sethertz"
        cmdMessage = "[" & tmpCmdMessage & " " & cmdStr & "]" & vbCrLf
        SendData(cmdMessage)                             ' 설정 파워 1 , 2 , 3 , 4 
        Dim strResult As String = PollingReceiveData(TimeLine)
        If strResult = cmdStr Then
            ' Power is stored in dot_mes only on a matching echo; a mismatch keeps the previous
            ' value.
            dot_mes.power = cmdStr
            Return False
        Else
            Return True
        End If
    End Function


    Private Function SetBeep(cmdStr As String) As Boolean
        tmpCmdMessage = "runbeep"
        cmdMessage = "[" & tmpCmdMessage & " " & cmdStr & "]" & vbCrLf
        ' If SendData returns True, the call ends at once without reading. Otherwise the reply is
        ' read and discarded, and False is returned whatever it held.
        If SendData(cmdMessage) Then Return True   ' TD Select 전송
        PollingReceiveData(300)             ' 송수신
        Return False
    End Function
    ''' <summary>
    ''' Sends the delay without reading any reply.
    ''' </summary>
    Private Sub SetRunShotDelay(cmdStr As String)
        tmpCmdMessage = "rshdelay"
        cmdMessage = "[" & tmpCmdMessage & " " & cmdStr & "]" & vbCrLf
        SendData(cmdMessage)
    End Sub
    Public Function SetRelay(ch As Integer, OnOff As Integer) As Boolean
        ' The expected echo is the channel and state joined by a comma without spaces, e.g. "2,1",
        ' matching what ParsingData returns for setrlone.
        Dim tmpStr As String = ch & "," & OnOff
        tmpCmdMessage = "setrlone"
        ' Str puts a leading space before non-negative numbers, so channel 2 on is sent as
        ' "[setrlone  2, 1]" while the echo is compared with "2,1".
        cmdMessage = "[" & tmpCmdMessage & " " & Str(ch) & "," & Str(OnOff) & "]" & vbCrLf
        SendData(cmdMessage)                             ' 릴레이 On
        Dim strResult As String = PollingReceiveData(300)
        If strResult = tmpStr Then Return False Else Return True
    End Function

    Public Function setOnTime(cmdStr As String) As Boolean
        tmpCmdMessage = "setontim"
        cmdMessage = "[" & tmpCmdMessage & " " & cmdStr & "]" & vbCrLf
        SendData(cmdMessage)                             ' RF ON 설정
        ' Waits up to TimeLine milliseconds for the echo.
        Dim strResult As String = PollingReceiveData(TimeLine)
        If strResult = cmdStr Then Return False Else Return True
    End Function

    ''' <summary>
    ''' Sends the shot command only; no reply is read here.
    ''' </summary>
    Private Sub RunShot(cmdStr As String)
        tmpCmdMessage = "runshot"
        cmdMessage = "[" & tmpCmdMessage & " " & cmdStr & "]" & vbCrLf
        SendData(cmdMessage)                             ' RF ON
    End Sub
    ''' <summary>
    ''' Shared, so one value serves every instance of the form; it holds the most recent
    ''' DoQueryString reply.
    ''' </summary>
    Private Shared strQueryResult As String
    Private Function RunMeasure() As String
        Dim tmpStr As String
        Dim tmpCnt As Long
        Dim tmpValue As Double

        ' The radio buttons choose the measurement query: average, maximum, or otherwise the
        ' top-value query.
        If rdbAvg.Checked Then tmpStr = MethodAVG Else If rdbMax.Checked Then tmpStr = MethodMAX Else tmpStr = MethodTOP

        ' Makes up to three tries back to back, with no delay between them. A try reads the
        ' measurement only when :TER? returns 1 and the operation condition register returns 32.
        ' If no try gets that far, "Fail" is returned.
        For tmpCnt = 1 To 3
            strQueryResult = DoQueryString(":TER?")
            If strQueryResult = 1 Then
                If DoQueryString(":OPERegister:CONDition?") = 32 Then
                    strQueryResult = DoQueryString(tmpStr)
                    ' 입력된 문자열의 앞부분 소숫점이 아닌 숫자를 구하는 함수
                    tmpValue = Format(Val(strQueryResult), "0.000")
                    ' Formatting to three decimals and storing the result in a Double rounds the
                    ' reading, so 1.23456 returns "1.235" and 1.2 returns "1.2". A non-numeric
                    ' reply gives 0, and anything above 10 returns "Over".
                    If tmpValue > 10 Then
                        Return "Over"
                    Else
                        Return tmpValue
                    End If
                End If
            End If
        Next
        Return "Fail"
    End Function

    Public Function MesUpdateDB() As Boolean
        ' Builds the SET list from the counter boxes. Each value is escaped with
        ' MySqlHelper.EscapeString and written as a quoted string.
        Dim MES_IQC = "IQC_TotalCnt='" & MySqlHelper.EscapeString(txbTotalCnt.Text) & "'" & "," &
              "IQC_OkCnt='" & MySqlHelper.EscapeString(txbOKCnt.Text) & "'" & "," &
              "IQC_NgCnt='" & MySqlHelper.EscapeString(txbNGCnt.Text) & "'" & "," &
              "IQC_ProCnt='" & MySqlHelper.EscapeString(txbProCnt.Text) & "'" & "," &
              "IQC_LuxCnt='" & MySqlHelper.EscapeString(txbLuxCnt.Text) & "'" & "," &
              "IQC_EyeCnt='" & MySqlHelper.EscapeString(txbEyeCnt.Text) & "'" & "," &
              "IQC_R1Cnt='" & MySqlHelper.EscapeString(txbR1CntIQC.Text) & "'" & "," &
              "IQC_R2Cnt='" & MySqlHelper.EscapeString(txbR2CntIQC.Text) & "'" & "," &
              "IQC_R3Cnt='" & MySqlHelper.EscapeString(txbR3CntIQC.Text) & "'" & "," &
              "IQC_R4Cnt='" & MySqlHelper.EscapeString(txbR4CntIQC.Text) & "'" & "," &
              "IQC_R5Cnt='" & MySqlHelper.EscapeString(txbR5CntIQC.Text) & "'" & "," &
              "IQC_R6Cnt='" & MySqlHelper.EscapeString(txbR6CntIQC.Text) & "'" & "," &
              "IQC_R7Cnt='" & MySqlHelper.EscapeString(txbR7CntIQC.Text) & "'" & "," &
              "IQC_R8Cnt='" & MySqlHelper.EscapeString(txbR8CntIQC.Text) & "'" & "," &
              "IQC_R9Cnt='" & MySqlHelper.EscapeString(txbR9CntIQC.Text) & "'" & "," &
              "IQC_R10Cnt='" & MySqlHelper.EscapeString(txbR10CntIQC.Text) & "'" & "," &
              "IQC_ReTotalCnt='" & MySqlHelper.EscapeString(txbReTotalCnt.Text) & "'" & "," &
              "IQC_ReOkCnt='" & MySqlHelper.EscapeString(txbReOkCnt.Text) & "'" & "," &
              "IQC_ReNgCnt='" & MySqlHelper.EscapeString(txbReNgCnt.Text) & "'"
        ' Only the row whose TesterDate equals today's date changes; if there is no such row,
        ' nothing is written. UploadCntDB_IQC writes the same table but keys it by IQC_Date.
        cmd = "update jomtMES_IQCTbl set " + MES_IQC + " where TesterDate = '" + getNowDate() + "';"
        DBCommand(cmd)

        ' True is returned whatever DBCommand did.
        Return True
    End Function
    Private Sub TransDB_PD2()
        ' Sets step 31 with today's date and time, the frequency box and PD2_Current on the
        ' cartridge row whose PV_SN matches the serial number box.
        Dim setClause = "TestStep='" & 31 & "'" & "," & "P2_Date='" & getNowDate() & "'" & ","
        setClause = setClause & "P2_Time='" & getNowTime() & "'" & "," & "P2_Frequency='" &
                            MySqlHelper.EscapeString(txbPV_Freq.Text) & "'" & "," & "P2_Current='" & PD2_Current & "'"
        cmd = "update jomtCartridgeTbl set " + setClause + " where PV_SN ='" + MySqlHelper.EscapeString(txbPV_SN.Text) + "';"
        DBCommand(cmd)
        ' The completion message appears whether or not a row matched.
        cmdDisplay("Save Measure DB complete!")
    End Sub
    Private Sub UploadCntDB_IQC()
        ' Writes the same columns as MesUpdateDB, but from the counters held in RegMesIQC rather
        ' than from the form boxes.
        Dim NowData As String
        ' Grade counts use slots 1 to 3 and capacitor counts slots 1 to 10.
        Dim cmdQuery As String = "IQC_TotalCnt='" & RegMesIQC.IQC_TotalCnt & "'" & "," &
              "IQC_OkCnt='" & RegMesIQC.IQC_OKCnt & "'" & "," &
              "IQC_NgCnt='" & RegMesIQC.IQC_NGCnt & "'" & "," &
              "IQC_ProCnt='" & RegMesIQC.IQC_GradeCnt(1) & "'" & "," &
              "IQC_LuxCnt='" & RegMesIQC.IQC_GradeCnt(2) & "'" & "," &
              "IQC_EyeCnt='" & RegMesIQC.IQC_GradeCnt(3) & "'" & "," &
              "IQC_R1Cnt='" & RegMesIQC.IQC_CapCnt(1) & "'" & "," &
              "IQC_R2Cnt='" & RegMesIQC.IQC_CapCnt(2) & "'" & "," &
              "IQC_R3Cnt='" & RegMesIQC.IQC_CapCnt(3) & "'" & "," &
              "IQC_R4Cnt='" & RegMesIQC.IQC_CapCnt(4) & "'" & "," &
              "IQC_R5Cnt='" & RegMesIQC.IQC_CapCnt(5) & "'" & "," &
              "IQC_R6Cnt='" & RegMesIQC.IQC_CapCnt(6) & "'" & "," &
              "IQC_R7Cnt='" & RegMesIQC.IQC_CapCnt(7) & "'" & "," &
              "IQC_R8Cnt='" & RegMesIQC.IQC_CapCnt(8) & "'" & "," &
              "IQC_R9Cnt='" & RegMesIQC.IQC_CapCnt(9) & "'" & "," &
              "IQC_R10Cnt='" & RegMesIQC.IQC_CapCnt(10) & "'" & "," &
              "IQC_ReTotalCnt='" & RegMesIQC.IQC_ReTotalCnt & "'" & "," &
              "IQC_ReOkCnt='" & RegMesIQC.IQC_ReOkCnt & "'" & "," &
              "IQC_ReNgCnt='" & RegMesIQC.IQC_ReNgCnt & "'"
        If ShowDetailLog Then cmdDisplay("Enter the 'UploadCntDB_IQC' processor")
        NowData = getNowDate()
        ' The row is chosen by IQC_Date equal to today; a day with no row gets no update.
        cmd = "update jomtMES_IQCTbl set " + cmdQuery + " where IQC_Date = '" + NowData + "';"
        DBCommand(cmd)
    End Sub

End Class
