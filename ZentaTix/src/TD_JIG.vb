' Drives a test jig over a serial port with bracketed text commands and, at load, opens a VISA COM
' instrument, reads its identity and resets it. Buttons and radio buttons build commands such as
' [setfreq 6500] and send them, reset RunTime and set EnableRunTime. runTimeTimer then counts
' ticks while cmdTimer polls for one reply line per tick. A matching reply clears EnableRunTime
' and shows its value in txbFreq. If more than five ticks pass first, txbFreq shows FAIL. Any VISA
' error shows a message and ends the whole program.
Imports ZentaTix.VisaComLib
Imports System.IO.Ports

Public Class TD_JIG

    ''' <summary>
    ''' Reused: holds the outgoing command text, and inside ReceiveData the part of the reply not
    ''' yet parsed.
    ''' </summary>
    Public cmdMessage As String
    Public rxMessage As String
    Public cmpMessage As String = "SUCCESS"
    Public tmpCmdMessage As String
    ''' <summary>
    ''' Counts runTimeTimer ticks since the last send, so the timeout is measured in ticks of that
    ''' timer, not seconds.
    ''' </summary>
    Public RunTime As Long
    ''' <summary>
    ''' True while a reply is awaited; set by each sender, cleared by a matching reply or by the
    ''' timeout in cmdTimer_Tick.
    ''' </summary>
    Public EnableRunTime As Boolean = False
    ''' <summary>
    ''' Set when a cart radio button sends setsvfrq, so that a timeout can uncheck both radio
    ''' buttons again.
    ''' </summary>
    Public RunUseCart As Boolean = False
    ''' <summary>
    ''' RDUseCart and RDNoUseCart are set just before ReceiveData checks a radio button. The
    ''' CheckedChanged handlers then skip sending the command back, and cmdTimer_Tick clears both
    ''' flags after each poll.
    ''' </summary>
    Public RDUseCart As Boolean = False
    Public RDNoUseCart As Boolean = False
    ''' <summary>
    ''' Eleven slots (0 to 10); Load fills slots 0 to 9 with the digit buttons.
    ''' </summary>
    Public btnPad(10) As Button

    Private Sub TD_JIG_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim portNames() As String
        Dim i As Integer


        lblTime.Text = Now

        '---start creating the ComboBox items for the serial ports---

        portNames = System.IO.Ports.SerialPort.GetPortNames

        ' Counting 1 to Length and indexing i - 1 adds nothing when no port exists.
        For i = 1 To portNames.Length
            cboComPort.Items.Add(portNames(i - 1))
        Next


        ' The command groups stay disabled until cmdSerial_Click opens a port.
        gpbCart.Enabled = False
        gpbDigit.Enabled = False
        gpbPad.Enabled = False
        gpbFreq.Enabled = False

        cboComPort.Text = "PRESS!"

        btnPad(0) = btnPad0
        btnPad(1) = btnPad1
        btnPad(2) = btnPad2
        btnPad(3) = btnPad3
        btnPad(4) = btnPad4
        btnPad(5) = btnPad5
        btnPad(6) = btnPad6
        btnPad(7) = btnPad7
        btnPad(8) = btnPad8
        btnPad(9) = btnPad9


        ' Runs at load; any VISA failure ends the program, so the form cannot run without the
        ' instrument attached.
        OpenInstrument()


        Return

    End Sub

    ' VISA COM 사용
    Private myMgr As ResourceManager
    ''' <summary>
    ''' Formatted I/O object that every VISA write and read goes through; bound to a session by
    ''' OpenInstrument.
    ''' </summary>
    Private myScope As FormattedIO488

    Public Sub OpenInstrument()
        On Error GoTo ErrorHandler

        myMgr = New ResourceManager
        myScope = New FormattedIO488
        ' Open the default VISA COM resource
        myMgr.Open("USB0::0x2A8D::0x1797::CN56526457::0::INSTR")

        ' The opened session is cast to IMessage so FormattedIO488 can send and read strings on
        ' it.
        myScope.IO = _
         CType(myMgr.Open("USB0::0x2A8D::0x1797::CN56526457::0::INSTR"),  _
               IMessage)

        Call Initialize()


        Return

ErrorHandler:
        MsgBox("VISA COM Error:" + vbCrLf + Err.Description)
        End
    End Sub

    Public varQueryResult As Object
    Public strQueryResult As String
    ''' <summary>
    ''' Reads *IDN? before *CLS and *RST, the IEEE 488.2 commands that clear status and reset the
    ''' device. Each call checks the error queue as well.
    ''' </summary>
    Private Sub Initialize()
        On Error GoTo ErrorHandler

        ' Get and display the device's *IDN? string.
        strQueryResult = DoQueryString("*IDN?")
        Debug.Print("Identification string: " + strQueryResult)

        ' Clear the instrument's I/O interface, and return it to a known state.
        DoCommand("*CLS")
        DoCommand("*RST")

        Return

ErrorHandler:
        MsgBox("VISA COM Error:" + vbCrLf + Err.Description)
        End
    End Sub

    ''' <summary>
    ''' Writes without reading a reply, then drains the error queue, so each command costs extra
    ''' query round trips.
    ''' </summary>
    Private Sub DoCommand(command As String)
        On Error GoTo ErrorHandler
        myScope.WriteString(command)
        CheckInstrumentErrors() ' Check instrument for I/O errors

        Return

ErrorHandler:
        MsgBox("VISA COM Error: " & vbCrLf & Err.Number & ", " & Err.Source & ", " & Err.Description, _
              MsgBoxStyle.Exclamation, "VISA COM Error")
        End
    End Sub

    ''' <summary>
    ''' The reply must be read before CheckInstrumentErrors, which sends its own query. Done the
    ''' other way round, the error query's answer would be taken as this reply. The result is
    ''' returned by assigning to the function name.
    ''' </summary>
    Private Function DoQueryString(query As String) As String
        On Error GoTo ErrorHandler
        myScope.WriteString(query)
        DoQueryString = myScope.ReadString()
        CheckInstrumentErrors() ' Check instrument for I/O errors

        Exit Function

ErrorHandler:
        MsgBox("VISA COM Error: " & vbCrLf & Err.Number & ", " & Err.Source & ", " & Err.Description, _
              MsgBoxStyle.Exclamation, "VISA COM Error")
        End
    End Function


    ''' <summary>
    ''' Reads the instrument's error queue until it answers 0 (no error); Val takes the leading
    ''' number, so "-113,..." reads as -113. Errors found are shown, the last one read last.
    ''' </summary>
    Private Sub CheckInstrumentErrors()
        On Error GoTo ErrorHandler
        Dim strErr As String = ""
        Dim errString As String

        myScope.WriteString(":SYSTem:ERRor?")
        errString = myScope.ReadString()
        While (Val(errString) <> 0)
            strErr = strErr & errString
            myScope.WriteString(":SYSTem:ERRor?")
            errString = myScope.ReadString()
        End While
        ' A message box appears only when at least one nonzero error was read.
        If strErr <> "" Then
            MsgBox("INST Error: " & vbCrLf & strErr, MsgBoxStyle.Exclamation, "VISA COM Error")
        End If

        Return

ErrorHandler:
        MsgBox("VISA COM Error: " & vbCrLf & Err.Number & ", " & Err.Source & ", " & Err.Description, _
              MsgBoxStyle.Exclamation, "VISA COM Error")
        End
    End Sub

    ''' <summary>
    ''' Updates the clock each tick; RunTime grows only while a reply is awaited.
    ''' </summary>
    Private Sub runTimeTimer_Tick(sender As Object, e As EventArgs) Handles runTimeTimer.Tick
        lblTime.Text = Now

        If EnableRunTime = True Then
            RunTime = RunTime + 1
        Else

        End If
    End Sub

    Private Sub LiveTimer_Tick(sender As Object, e As EventArgs)

    End Sub

    '-------cmd sendData message----------------------------
    Private Function SendData(SendMessage As String) As Boolean


        ' Returns False after writing, and also when the port is closed (after the message box);
        ' it returns True only when an exception was caught.
        Try

            If SerialPort1.IsOpen Then
                ' Dropping stale bytes first keeps an old reply line from being taken as the
                ' answer to this command.
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()

                SerialPort1.WriteTimeout = SerialPort.InfiniteTimeout
                ' WriteLine appends the port's NewLine after the message, which callers already
                ' end with vbCrLf.
                SerialPort1.WriteLine(SendMessage)

            Else
                MsgBox("통신 포트가 열리지 않았습니다.")
            End If
        Catch ex As Exception
            SendData = True
            Exit Function
        End Try

        SendData = False

    End Function

    '-------cmd Receive message--------
    Private Function ReceiveData() As Boolean
        Dim tmprxMessage As String
        Dim querydata(5) As String
        Dim i As Integer

        Try
            If SerialPort1.IsOpen Then
                rxMessage = ""
                ' With a zero timeout, ReadLine returns only a line already complete in the
                ' buffer. Otherwise it throws TimeoutException, and the Catch just ends this poll;
                ' cmdTimer_Tick ignores the return value.
                SerialPort1.ReadTimeout = 0
                rxMessage = SerialPort1.ReadLine()

                If rxMessage <> "" Then

                    If Mid(rxMessage, 1, 1) = "[" Then

                        ' Trace of "[setfreq 6500]": the space is at 9, so tmprxMessage is the
                        ' first 7 characters, "setfreq". The rest becomes "6500]".
                        cmdMessage = Mid(rxMessage, 2, Len(rxMessage))

                        tmprxMessage = Mid(cmdMessage, 1, InStr(rxMessage, " ") - 2)
                        cmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, Len(cmdMessage))

                        ' Splits the rest on commas and the closing bracket into querydata(1) to
                        ' (5), leaving slot 0 unused. For "a,b]" this gives querydata(1) = "a" and
                        ' querydata(2) = "b", then stops when neither separator remains.
                        For i = 1 To 5
                            If InStr(cmdMessage, ",") Then
                                querydata(i) = Mid(cmdMessage, 1, InStr(cmdMessage, ",") - 1)
                                cmdMessage = Mid(cmdMessage, InStr(cmdMessage, ",") + 1, Len(cmdMessage))

                            ElseIf InStr(cmdMessage, "]") Then
                                querydata(i) = Mid(cmdMessage, 1, InStr(cmdMessage, "]") - 1)
                                cmdMessage = Mid(cmdMessage, InStr(cmdMessage, "]") + 1, Len(cmdMessage))

                            Else
                                Exit For
                            End If
                        Next

                        Select Case tmprxMessage
                            Case "setfreq"
                                txbFreq.Text = querydata(1)
                                EnableRunTime = False

                            Case "setsvfrq"
                                RunUseCart = False

                                ' The string is compared to a number by converting it, so a
                                ' non-numeric value throws and ends the poll in the Catch. Setting
                                ' RDNoUseCart before Checked stops the radio handler from sending
                                ' setsvfrq back.
                                If querydata(1) = 0 Then
                                    RDNoUseCart = True
                                    rdbCartNoUse.Checked = True
                                    EnableRunTime = False
                                    txbFreq.Text = "OK"
                                    btnFrqRd.Visible = True

                                ElseIf querydata(1) = 1 Then
                                    RDUseCart = True
                                    rdbCartUse.Checked = True
                                    EnableRunTime = False
                                    txbFreq.Text = "OK"

                                    btnFrqRd.Visible = False
                                End If

                            Case "getrdfrq"
                                txbFreq.Text = querydata(1)
                                EnableRunTime = False
                        End Select

                        ' Repaints at once so the value shows before the next tick.
                        txbFreq.Refresh()

                    End If
                    ReceiveData = True
                    Exit Function
                End If

            Else
                MsgBox("통신 포트가 열리지 않았습니다.")
                ReceiveData = True
                Exit Function
            End If

        Catch ex As Exception
            ReceiveData = True
            Exit Function
        End Try
    End Function


    ''' <summary>
    ''' Polls one reply line per tick, then clears the RD flags so later user clicks on the radio
    ''' buttons send commands again.
    ''' </summary>
    Private Sub cmdTimer_Tick(sender As Object, e As EventArgs) Handles cmdTimer.Tick
        If SerialPort1.IsOpen Then
            ReceiveData()

        Else
            Exit Sub
        End If

        RDNoUseCart = False
        RDUseCart = False

        ' RunTime is reset only here and by senders. Example: a send at RunTime = 0 followed by
        ' six runTimeTimer ticks with no reply gives 6 > 5, so FAIL shows.
        If RunTime > 5 Then
            txbFreq.Text = "FAIL"
            txbFreq.Refresh()
            EnableRunTime = False
            RunTime = 0

            ' Unchecking sends nothing, because both radio handlers act only when Checked becomes
            ' True.
            If RunUseCart = True Then
                RunUseCart = False
                rdbCartNoUse.Checked = False
                rdbCartUse.Checked = False
            End If
        End If

    End Sub    '--------------------------------------------------

    '-------SeriaPort1 Setting------------
    Private Sub ComportSetup()

        ' 230400 baud, 8 data bits, no parity, one stop bit, no handshake. The jig must use the
        ' same settings, and these are set only while the port is closed, since SerialPort rejects
        ' a PortName change on an open port.
        With SerialPort1
            .PortName = cboComPort.Text
            .BaudRate = 230400
            .DataBits = 8
            .Parity = Parity.None
            .StopBits = StopBits.One
            .Handshake = System.IO.Ports.Handshake.None

        End With

    End Sub

    '-------OPEN/CLOSE button-------------
    Private Sub cmdSerial_Click(sender As Object, e As EventArgs) Handles cmdSerial.Click

        ' The button caption holds the state: 열기 (open) means closed, 닫기 (close) means open.
        Dim i As Integer
        Dim portNames() As String


        If cboComPort.Text = "" Then
            MsgBox("통신 Port를 선택하여 주세요.")
            Exit Sub
        End If

        If cmdSerial.Text = "열기" Then
            If SerialPort1.IsOpen = False Then
                Call ComportSetup()
                Try
                    SerialPort1.Open()
                    cmdSerial.Text = "닫기"
                    cboComPort.Enabled = False
                    gpbCart.Enabled = True
                    gpbDigit.Enabled = True
                    gpbPad.Enabled = True
                    gpbFreq.Enabled = True


                Catch Ex As Exception
                    MsgBox(Ex.Message)
                End Try
            End If

        Else

            Try
                cmdSerial.Text = "열기"
                cboComPort.Enabled = True
                gpbCart.Enabled = False
                gpbDigit.Enabled = False
                gpbPad.Enabled = False
                gpbFreq.Enabled = False

                ' After closing, the port list is rebuilt so ports attached since load appear.
                SerialPort1.Close()
                cboComPort.Items.Clear()

                '---start creating the ComboBox items for the serial ports---

                portNames = System.IO.Ports.SerialPort.GetPortNames()

                For i = 1 To portNames.Length
                    cboComPort.Items.Add(portNames(i - 1))
                Next

            Catch Ex As Exception
                MsgBox(Ex.Message)

            End Try
        End If

    End Sub


    Private Sub exit_Process()

        ' End terminates at once, so the Catch runs only if Close throws; Close on a port already
        ' closed by btnExit_Click does not throw.
        Try
            SerialPort1.Close()
            End
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click

        Try
            If cmdSerial.Text = "닫기" Then
                SerialPort1.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Call exit_Process()

    End Sub

    ''' <summary>
    ''' OK and FAIL are status words, cleared so a digit starts fresh. Only the last four characters
    ''' are kept: "6500" plus 7 gives "65007", then "5007".
    ''' </summary>
    Private Function pressKeyPad(keyNum As Integer)
        If txbFreq.Text = "OK" Or txbFreq.Text = "FAIL" Then
            txbFreq.Text = ""
        End If
        txbFreq.Text = txbFreq.Text & keyNum

        If Len(txbFreq.Text) > 4 Then
            txbFreq.Text = Mid(txbFreq.Text, Len(txbFreq.Text) - 3, 4)
        End If


    End Function

    Private Sub btnPad0_Click(sender As Object, e As EventArgs) Handles btnPad0.Click
        Call pressKeyPad(0)
    End Sub

    Private Sub btnPad1_Click(sender As Object, e As EventArgs) Handles btnPad1.Click
        Call pressKeyPad(1)
    End Sub

    Private Sub btnPad2_Click(sender As Object, e As EventArgs) Handles btnPad2.Click
        Call pressKeyPad(2)
    End Sub


    Private Sub btnPad3_Click(sender As Object, e As EventArgs) Handles btnPad3.Click
        Call pressKeyPad(3)
    End Sub

    Private Sub btnPad4_Click(sender As Object, e As EventArgs) Handles btnPad4.Click
        Call pressKeyPad(4)
    End Sub

    Private Sub btnPad5_Click(sender As Object, e As EventArgs) Handles btnPad5.Click
        Call pressKeyPad(5)
    End Sub

    Private Sub btnPad6_Click(sender As Object, e As EventArgs) Handles btnPad6.Click
        Call pressKeyPad(6)
    End Sub
    Private Sub btnPad7_Click(sender As Object, e As EventArgs) Handles btnPad7.Click
        Call pressKeyPad(7)
    End Sub

    Private Sub btnPad8_Click(sender As Object, e As EventArgs) Handles btnPad8.Click
        Call pressKeyPad(8)
    End Sub

    Private Sub btnPad9_Click(sender As Object, e As EventArgs) Handles btnPad9.Click
        Call pressKeyPad(9)
    End Sub

    ''' <summary>
    ''' Val gives 0 for empty or non-numeric text before the step is added. Values wrap rather than
    ''' clamp: 7995 + 10 = 8005 becomes 6000, 6050 - 100 = 5950 becomes 8000, and empty + 1 = 1
    ''' becomes 8000. After the first wrap sets 6000, the second test is false.
    ''' </summary>
    Private Function pressUnitKeyPad(keyVal As Integer)


        Dim tmpVal As Double

        tmpVal = Val(txbFreq.Text)
        tmpVal = tmpVal + keyVal

        If tmpVal > 8000 Then
            tmpVal = 6000
        End If

        If tmpVal < 6000 Then
            tmpVal = 8000
        End If

        txbFreq.Text = tmpVal

        If Len(txbFreq.Text) > 4 Then
            txbFreq.Text = Mid(txbFreq.Text, Len(txbFreq.Text) - 3, 4)
        End If

    End Function


    Private Sub btnPad1p_Click(sender As Object, e As EventArgs) Handles btnPad1p.Click
        Call pressUnitKeyPad(1)
    End Sub

    Private Sub btnPad10p_Click(sender As Object, e As EventArgs) Handles btnPad10p.Click
        Call pressUnitKeyPad(10)
    End Sub

    Private Sub btnPad100p_Click(sender As Object, e As EventArgs) Handles btnPad100p.Click
        Call pressUnitKeyPad(100)
    End Sub

    Private Sub btnPad1000p_Click(sender As Object, e As EventArgs) Handles btnPad1000p.Click
        Call pressUnitKeyPad(1000)

    End Sub

    Private Sub btnPad1m_Click(sender As Object, e As EventArgs) Handles btnPad1m.Click
        Call pressUnitKeyPad(-1)
    End Sub

    Private Sub btnPad10m_Click(sender As Object, e As EventArgs) Handles btnPad10m.Click
        Call pressUnitKeyPad(-10)
    End Sub

    Private Sub btnPad100m_Click(sender As Object, e As EventArgs) Handles btnPad100m.Click
        Call pressUnitKeyPad(-100)


    End Sub

    Private Sub btnPad1000m_Click(sender As Object, e As EventArgs) Handles btnPad1000m.Click
        Call pressUnitKeyPad(-1000)

    End Sub

    Private Sub btnPadDel_Click(sender As Object, e As EventArgs) Handles btnPadDel.Click
        txbFreq.Text = ""
    End Sub

    Private Sub btnPadBack_Click(sender As Object, e As EventArgs) Handles btnPadBack.Click
        If txbFreq.Text = "" Then
            Exit Sub
        End If

        ' Drops the last character; the guard above keeps Mid from getting a negative length.
        txbFreq.Text = Mid(txbFreq.Text, 1, Len(txbFreq.Text) - 1)

    End Sub
    


    Private Sub btnPadApply_Click(sender As Object, e As EventArgs) Handles btnPadApply.Click

        tmpCmdMessage = "setfreq"
        ' Val takes the leading number, so "6500" sends "[setfreq 6500]" and empty text sends 0.
        cmdMessage = "[" & tmpCmdMessage & " " & Val(txbFreq.Text) & "]" & vbCrLf
        txbFreq.Text = "WAIT"
        SendData(cmdMessage)
        ' Timing starts after the send; cmdTimer_Tick reports FAIL if no setfreq reply arrives
        ' within five ticks.
        RunTime = 0
        EnableRunTime = True
        Return

    End Sub

    Private Sub rdbCartNoUse_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCartNoUse.CheckedChanged

        ' Fires on user clicks, on unchecking, and when ReceiveData checks this button. Only a
        ' check not caused by a reply sends [setsvfrq 0].
        If (Not RDNoUseCart) And (rdbCartNoUse.Checked = True) Then
            txbFreq.Text = "WAIT"
            tmpCmdMessage = "setsvfrq"

            cmdMessage = "[" & tmpCmdMessage & " 0" & "]" & vbCrLf

            SendData(cmdMessage)
            RunTime = 0
            EnableRunTime = True
            RunUseCart = True

            btnFrqRd.Visible = False
        End If

    End Sub

    Private Sub rdbCartUse_CheckedChanged(sender As Object, e As EventArgs) Handles rdbCartUse.CheckedChanged

        ' Same guard as the other cart handler; sends [setsvfrq 1] and shows the read button.
        If (Not RDUseCart) And (rdbCartUse.Checked = True) Then
            txbFreq.Text = "WAIT"
            tmpCmdMessage = "setsvfrq"

            cmdMessage = "[" & tmpCmdMessage & " 1" & "]" & vbCrLf

            SendData(cmdMessage)
            RunTime = 0
            EnableRunTime = True
            RunUseCart = True
            btnFrqRd.Visible = True
        End If


    End Sub

    Private Sub btnFrqRd_Click(sender As Object, e As EventArgs) Handles btnFrqRd.Click

        tmpCmdMessage = "getrdfrq"

        ' getrdfrq carries no argument; the first value of the reply is shown in txbFreq.
        cmdMessage = "[" & tmpCmdMessage & "]" & vbCrLf
        txbFreq.Text = "WAIT"
        SendData(cmdMessage)
        RunTime = 0
        EnableRunTime = True

    End Sub
End Class
