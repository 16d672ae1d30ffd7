' Drives a serially attached device from form buttons. Each device handler builds a bracketed
' command such as "[sbfrontsen]" or "[sbfrontsen 1234]", sends it with SendData, sets setTimeout,
' calls ReceiveData and then parses rxMessage. The handlers share the class fields tmpCmdMessage,
' cmdMessage, retErr, setTimeout and rxMessage, so each send/receive pair must complete before the
' next command overwrites them. Read handlers copy the reply values into text boxes, while write
' and authentication handlers expect the reply value "success"; each handler paints its status box
' RUNNING, then SUCCESS or a red failure text. The remaining handlers keep a 12-character barcode
' and the shot-count fields in step with the product radio buttons and the serial, year and month
' inputs.
Partial Public Class MainForm
    Inherits Form

#Region "Local Table Update"
    ''' <summary>
    ''' Reads the front sensor value into txbFront, then the rear value into txbRear. A send error,
    ''' receive error, bad echo or a "fail" value stops the sequence and shows FAIL, so the rear is
    ''' read only after a good front read.
    ''' </summary>
    Private Sub btnRdSensor_Click(sender As Object, e As EventArgs) Handles btnRdSensor.Click
        ' Both boxes are cleared and repainted before the exchange, so values from an earlier read
        ' don't stay visible while this one runs.
        txbFront.Text = ""
        txbFront.Refresh()
        txbRear.Text = ""
        txbRear.Refresh()

        Dim tmpAutoLocalMsg As String
        Dim rxStx, rxEtx As String
        Dim stepNo As Integer

        ' Refresh forces an immediate repaint, so RUNNING shows before the send and receive calls
        ' that follow in this same handler.
        txbSensorBox.Visible = True
        txbSensorBox.Text = "RUNNING"
        txbSensorBox.BackColor = Color.GreenYellow
        txbSensorBox.Refresh()

        Try
            tmpCmdMessage = "frontsen"
            ' The outgoing frame is "[sb" + command + "]". The reply is checked for the command
            ' name without the "sb" prefix.
            cmdMessage = "[sb" & tmpCmdMessage & "]"
            ' SendData and ReceiveData return True on error, so a True retErr always leads to
            ' FailProc in this file.
            retErr = SendData(cmdMessage) 'Send Command
            stepNo = 0
            If retErr = True Then
                GoTo FailProc
            Else
                ' Allows 1500 for the reply. It is set before every ReceiveData call because the
                ' authentication handlers share the same field and use 10000.
                setTimeout = 1500
                retErr = ReceiveData()
            End If
            stepNo = stepNo + 1
            If (retErr = True) Then
                GoTo FailProc
            Else
                ' The reply must start with "[". rxEtx is taken at the first "]", so it equals "]"
                ' whenever one exists. If there is none, InStr gives 0, Mid raises an exception,
                ' and the Catch sends control to FailProc.
                rxStx = Mid(rxMessage, 1, 1)
                rxEtx = Mid(rxMessage, InStr(rxMessage, "]"), 1)

                ' Echo check: the characters right after "[" must equal the command name. For
                ' example, "[frontsen 1234]" yields "frontsen".
                tmpAutoLocalMsg = Mid(rxMessage, 2, Len(tmpCmdMessage))


                If tmpAutoLocalMsg = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                    ' The value is the text between the first space and the first "]". For
                    ' "[frontsen 1234]" the space is at 10 and "]" is at 15, so Mid(rx, 11, 4)
                    ' gives "1234".
                    tmpAutoLocalMsg = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    ' The literal value "fail" from the device is handled the same way as a
                    ' protocol error.
                    If tmpAutoLocalMsg = "fail" Then
                        GoTo FailProc
                    End If
                    txbFront.Text = tmpAutoLocalMsg
                Else
                    GoTo FailProc
                End If
            End If

            ' Same exchange as the front read, but the value goes to txbRear.
            tmpCmdMessage = "rearsen"
            cmdMessage = "[sb" & tmpCmdMessage & "]"
            retErr = SendData(cmdMessage) 'Send Command for device
            stepNo = 0
            If retErr = True Then
                GoTo FailProc
            Else
                setTimeout = 1500
                retErr = ReceiveData()
            End If
            stepNo = stepNo + 1
            If (retErr = True) Then
                GoTo FailProc
            Else
                rxStx = Mid(rxMessage, 1, 1)
                rxEtx = Mid(rxMessage, InStr(rxMessage, "]"), 1)

                tmpAutoLocalMsg = Mid(rxMessage, 2, Len(tmpCmdMessage))


                If tmpAutoLocalMsg = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                    tmpAutoLocalMsg = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpAutoLocalMsg = "fail" Then
                        GoTo FailProc
                    End If
                    txbRear.Text = tmpAutoLocalMsg
                Else
                    GoTo FailProc
                End If
            End If
            txbSensorBox.Text = "SUCCESS"
            txbSensorBox.BackColor = Color.Green
        Catch ex As Exception
            GoTo FailProc

        End Try
        ' On success this skips FailProc. Both paths meet at EndProc for the final repaint.
        GoTo EndProc
FailProc:
        txbSensorBox.Text = "FAIL"
        txbSensorBox.BackColor = Color.Red
EndProc:
        txbSensorBox.Refresh()


    End Sub
    ''' <summary>
    ''' Writes txbFront and then txbRear to the device as two separate commands, each needing a
    ''' "success" reply. The front command is sent and acknowledged before the rear is tried, so a
    ''' rear failure still leaves the front command sent.
    ''' </summary>
    Private Sub btnWrSensor_Click(sender As Object, e As EventArgs) Handles btnWrSensor.Click
        Dim tmpAutoLocalMsg As String
        Dim rxStx, rxEtx As String
        Dim stepNo As Integer

        ' Both values are required before anything is sent. The message tells the user information
        ' is missing and asks them to fill in the blanks.
        If txbFront.Text = "" Or txbRear.Text = "" Then
            MsgBox("정보가 부족합니다. 빈칸을 채워주세요.")
            Exit Sub
        End If

        txbSensorBox.Visible = True
        txbSensorBox.Text = "RUNNING"
        txbSensorBox.BackColor = Color.GreenYellow
        txbSensorBox.Refresh()

        Try
            tmpCmdMessage = "frontsen"
            ' The value follows the command name after one space, e.g. "[sbfrontsen 1234]". The
            ' device's reply uses the same space-then-value layout.
            cmdMessage = "[sb" & tmpCmdMessage & " " & txbFront.Text & "]"
            retErr = SendData(cmdMessage) 'Send Command
            stepNo = 0
            If retErr = True Then
                GoTo FailProc
            Else
                setTimeout = 1500
                retErr = ReceiveData()
            End If
            stepNo = stepNo + 1
            If (retErr = True) Then
                GoTo FailProc
            Else
                rxStx = Mid(rxMessage, 1, 1)
                rxEtx = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpAutoLocalMsg = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpAutoLocalMsg = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                    tmpAutoLocalMsg = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    ' Any value other than exactly "success" between the space and "]" counts as a
                    ' failure.
                    If tmpAutoLocalMsg <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If
            End If

            tmpCmdMessage = "rearsen"
            cmdMessage = "[sb" & tmpCmdMessage & " " & txbRear.Text & "]"
            retErr = SendData(cmdMessage) 'Send Command for device
            stepNo = 0
            If retErr = True Then
                GoTo FailProc
            Else
                setTimeout = 1500
                retErr = ReceiveData()
            End If
            stepNo = stepNo + 1
            If (retErr = True) Then
                GoTo FailProc
            Else
                rxStx = Mid(rxMessage, 1, 1)
                rxEtx = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpAutoLocalMsg = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpAutoLocalMsg = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                    tmpAutoLocalMsg = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpAutoLocalMsg <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If
            End If
            txbSensorBox.Text = "SUCCESS"
            txbSensorBox.BackColor = Color.Green
        Catch ex As Exception
            GoTo FailProc
        End Try
        GoTo EndProc
FailProc:
        ' Str puts a leading space before a non-negative number. The text reads "Timeout 0" when
        ' SendData failed or an exception came before the first step, and "Timeout 1" after a bad
        ' or missing reply. Because stepNo restarts at 0 for each command, the text doesn't say
        ' whether the front or the rear failed.
        txbSensorBox.Text = "Timeout" & Str(stepNo)
        txbSensorBox.BackColor = Color.Red
EndProc:
        txbSensorBox.Refresh()
    End Sub

    ''' <summary>
    ''' Same read sequence as btnRdSensor_Click, using the ctabroad and ctagency commands to fill
    ''' txbAbroad and txbAgency. Only the abroad value is kept if the agency read fails.
    ''' </summary>
    Private Sub btnRdLocal_Click(sender As Object, e As EventArgs) Handles btnRdLocal.Click

        Dim tmpAutoLocalMsg As String
        Dim rxStx, rxEtx As String
        Dim stepNo As Integer

        txbAbroad.Text = ""
        txbAbroad.Refresh()
        txbAgency.Text = ""
        txbAgency.Refresh()

        txbLocalBox.Visible = True
        txbLocalBox.Text = "RUNNING"
        txbLocalBox.BackColor = Color.GreenYellow
        txbLocalBox.Refresh()


        Try
            ' "ctabroad" is eight characters, so the echo check compares rxMessage positions 2 to
            ' 9.
            tmpCmdMessage = "ctabroad"
            cmdMessage = "[sb" & tmpCmdMessage & "]"
            retErr = SendData(cmdMessage) 'Send Command
            stepNo = 0
            If retErr = True Then
                GoTo FailProc
            Else
                setTimeout = 1500
                retErr = ReceiveData()
            End If
            stepNo = stepNo + 1
            If (retErr = True) Then
                GoTo FailProc
            Else
                rxStx = Mid(rxMessage, 1, 1)
                rxEtx = Mid(rxMessage, InStr(rxMessage, "]"), 1)

                tmpAutoLocalMsg = Mid(rxMessage, 2, Len(tmpCmdMessage))


                If tmpAutoLocalMsg = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                    tmpAutoLocalMsg = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpAutoLocalMsg = "fail" Then
                        GoTo FailProc
                    End If
                    txbAbroad.Text = tmpAutoLocalMsg
                Else
                    GoTo FailProc
                End If
            End If

            tmpCmdMessage = "ctagency"
            cmdMessage = "[sb" & tmpCmdMessage & "]"
            retErr = SendData(cmdMessage) 'Send Command
            stepNo = 0
            If retErr = True Then
                GoTo FailProc
            Else
                setTimeout = 1500
                retErr = ReceiveData()
            End If
            stepNo = stepNo + 1
            If (retErr = True) Then
                GoTo FailProc
            Else
                rxStx = Mid(rxMessage, 1, 1)
                rxEtx = Mid(rxMessage, InStr(rxMessage, "]"), 1)

                tmpAutoLocalMsg = Mid(rxMessage, 2, Len(tmpCmdMessage))


                If tmpAutoLocalMsg = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                    tmpAutoLocalMsg = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpAutoLocalMsg = "fail" Then
                        GoTo FailProc
                    End If
                    txbAgency.Text = tmpAutoLocalMsg
                Else
                    GoTo FailProc
                End If
            End If
            txbAgency.Text = tmpAutoLocalMsg
            txbLocalBox.Text = "SUCCESS"
            txbLocalBox.BackColor = Color.Green
        Catch ex As Exception
            GoTo FailProc

        End Try
        GoTo EndProc
FailProc:
        txbLocalBox.Text = "FAIL"
        txbLocalBox.BackColor = Color.Red
EndProc:
        txbLocalBox.Refresh()

    End Sub
    ''' <summary>
    ''' Write counterpart of btnRdLocal_Click. It uses the same empty-field check, the same "[sb" +
    ''' name + " " + value + "]" frame and the same "Timeout n" failure text as btnWrSensor_Click.
    ''' </summary>
    Private Sub btnWrLocal_Click(sender As Object, e As EventArgs) Handles btnWrLocal.Click
        Dim tmpAutoLocalMsg As String
        Dim rxStx, rxEtx As String
        Dim stepNo As Integer

        If txbAbroad.Text = "" Or txbAgency.Text = "" Then
            MsgBox("정보가 부족합니다. 빈칸을 채워주세요.")
            Exit Sub
        End If

        txbLocalBox.Visible = True
        txbLocalBox.Text = "RUNNING"
        txbLocalBox.BackColor = Color.GreenYellow
        txbLocalBox.Refresh()

        Try
            tmpCmdMessage = "ctabroad"
            ' The abroad value must be acknowledged with "success" before the agency command is
            ' built and sent.
            cmdMessage = "[sb" & tmpCmdMessage & " " & txbAbroad.Text & "]"
            retErr = SendData(cmdMessage) 'Send Command
            stepNo = 0
            If retErr = True Then
                GoTo FailProc
            Else
                setTimeout = 1500
                retErr = ReceiveData()
            End If
            stepNo = stepNo + 1
            If (retErr = True) Then
                GoTo FailProc
            Else
                rxStx = Mid(rxMessage, 1, 1)
                rxEtx = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpAutoLocalMsg = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpAutoLocalMsg = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                    tmpAutoLocalMsg = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpAutoLocalMsg <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If
            End If
            tmpCmdMessage = "ctagency"
            cmdMessage = "[sb" & tmpCmdMessage & " " & txbAgency.Text & "]"
            retErr = SendData(cmdMessage) 'Send Command
            stepNo = 0
            If retErr = True Then
                GoTo FailProc
            Else
                setTimeout = 1500
                retErr = ReceiveData()
            End If
            stepNo = stepNo + 1
            If (retErr = True) Then
                GoTo FailProc
            Else
                rxStx = Mid(rxMessage, 1, 1)
                rxEtx = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpAutoLocalMsg = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpAutoLocalMsg = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                    tmpAutoLocalMsg = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpAutoLocalMsg <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If
            End If
            txbLocalBox.Text = "SUCCESS"
            txbLocalBox.BackColor = Color.Green
        Catch ex As Exception
            GoTo FailProc
        End Try
        GoTo EndProc
FailProc:
        txbLocalBox.Text = "Timeout" & Str(stepNo)
        txbLocalBox.BackColor = Color.Red
EndProc:
        txbLocalBox.Refresh()
    End Sub



#End Region

#Region "Authentication Local"

    ''' <summary>
    ''' Runs cart authentication on the device with one command and no argument, then waits for a
    ''' "success" reply.
    ''' </summary>
    Private Sub btnAuthCart_Click(sender As Object, e As EventArgs) Handles btnAuthCart.Click
        Dim tmpAutoLocalMsg As String
        Dim rxStx, rxEtx As String
        Dim stepNo As Integer

        txbAuthBox.Visible = True
        txbAuthBox.Text = "RUNNING"
        txbAuthBox.BackColor = Color.GreenYellow
        txbAuthBox.Refresh()


        Try
            tmpCmdMessage = "cartauth"
            cmdMessage = "[sb" & tmpCmdMessage & "]"
            retErr = SendData(cmdMessage) 'Send Command
            stepNo = 0
            If retErr = True Then
                GoTo FailProc
            Else
                ' The wait is 10000 here, against 1500 for the table read and write commands.
                setTimeout = 10000 '10 detik
                retErr = ReceiveData()
            End If
            stepNo = stepNo + 1
            If (retErr = True) Then
                GoTo FailProc
            Else
                rxStx = Mid(rxMessage, 1, 1)
                rxEtx = Mid(rxMessage, InStr(rxMessage, "]"), 1)

                tmpAutoLocalMsg = Mid(rxMessage, 2, Len(tmpCmdMessage))

                ' Uses the same echo and bracket checks as the table handlers, with "cartauth" as
                ' the expected name.
                If tmpAutoLocalMsg = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                    tmpAutoLocalMsg = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpAutoLocalMsg <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If
            End If
            txbAuthBox.Text = "SUCCESS"
            txbAuthBox.BackColor = Color.Green

        Catch ex As Exception
            GoTo FailProc

        End Try
        GoTo EndProc
FailProc:
        ' The failure text distinguishes a send error ("Timeout 0") from a reply that was missing,
        ' malformed or not success ("Timeout 1").
        txbAuthBox.Text = "Timeout" & Str(stepNo)
        txbAuthBox.BackColor = Color.Red
EndProc:
        txbAuthBox.Refresh()
    End Sub


#End Region

#Region "Production Device"




    ''' <summary>
    ''' Fills the year with the last two digits of the current year and the month as two digits. For
    ''' example, month 5 becomes "05".
    ''' </summary>
    Private Sub btnToday_Click(sender As Object, e As EventArgs) Handles btnToday.Click
        Dim tmp As String

        ' The year converts to a four-digit string, so Mid from position 3 takes its last two
        ' digits.
        tmp = Year(Now())
        nudYear.Text = Mid(tmp, 3, 2)

        tmp = Month(Now())
        If Len(tmp) < 2 Then
            tmp = "0" & tmp
        End If
        nudMonth.Text = tmp
    End Sub

    ''' <summary>
    ''' Sets the shot count and the max shot together from the product pair and the size pair. If
    ''' either pair has nothing checked, no branch matches and both fields keep their current
    ''' values.
    ''' </summary>
    Private Sub upDateShotCount()
        If rdbDevPro.Checked And rdbCT030.Checked Then
            txbShot.Text = 6100
            txbMaxShot.Text = 6100
        ElseIf rdbDevPro.Checked And rdbCT015.Checked Then
            txbShot.Text = 60100
            txbMaxShot.Text = 60100
        ElseIf rdbDevLux.Checked And rdbCT030.Checked Then
            txbShot.Text = 3000
            txbMaxShot.Text = 3000
        ElseIf rdbDevLux.Checked And rdbCT015.Checked Then
            txbShot.Text = 30000
            txbMaxShot.Text = 30000
        End If
    End Sub

    ''' <summary>
    ''' Builds the barcode as product digit, size digit, two-digit year, two-digit month, then the
    ''' serial split into halves with the low three digits first. Example: Pro, CT030, year "7",
    ''' month "3", serial 42 gives "1"+"1"+"07"+"03"+"042"+"000" = "110703042000".
    ''' </summary>
    Private Sub updateBarcode()
        Dim tmpProd, tmpSize, tmpSN, tmpSN1, tmpSN2 As String
        Dim tmpSNlen As Integer
        Dim tmpYear, tmpMonth As String
        Dim i As Integer

        ' "0" stands for no product selection. The size digit below works the same way.
        If rdbDevPro.Checked Then
            tmpProd = "1"
        ElseIf rdbDevLux.Checked Then
            tmpProd = "2"
        Else
            tmpProd = "0"
        End If

        If rdbCT030.Checked Then
            tmpSize = "1"
        ElseIf rdbCT015.Checked Then
            tmpSize = "2"
        Else
            tmpSize = "0"
        End If

        tmpSNlen = Len(nudSN.Text)
        ' A zero serial is padded as if its length were 0, giving "0000000". Only its first six
        ' characters are used, so the result matches six zeros.
        If Val(nudSN.Text) = 0 Then tmpSNlen = 0
        tmpSN = nudSN.Text

        ' Each pass prepends one zero, 6 minus the length times. For example, "42" gets four zeros
        ' and becomes "000042"; a serial of six or more characters gets none.
        For i = tmpSNlen To 5
            tmpSN = "0" + tmpSN
        Next

        ' tmpSN2 holds the high three digits and tmpSN1 the low three. For "000042" they are "000"
        ' and "042".
        tmpSN2 = Mid(tmpSN, 1, 3)
        tmpSN1 = Mid(tmpSN, 4, 3)

        'Year Code
        If Len(nudYear.Text) >= 2 Then
            ' Year text of two or more characters is used as typed, and a single character gets a
            ' leading zero. The month below follows the same rule.
            tmpYear = nudYear.Text
        Else
            tmpYear = "0" & nudYear.Text
        End If

        'Month code
        If Len(nudMonth.Text) >= 2 Then
            tmpMonth = nudMonth.Text
        Else
            tmpMonth = "0" & nudMonth.Text
        End If
        txbBarcode.Text = tmpProd & tmpSize & tmpYear & tmpMonth & tmpSN1 & tmpSN2

        txbBarcode.Refresh()
    End Sub
    ''' <summary>
    ''' Development barcode: a two-digit product code ("10", "20" or "00") replaces the product and
    ''' size digits. It is followed by year, month and the swapped serial halves, so it is also 12
    ''' characters for serials of up to six digits.
    ''' </summary>
    Private Sub updateBarcodeDev()
        Dim tmpProd, tmpYear, tmpMonth As String
        Dim tmpSN, tmpSN1, tmpSN2 As String
        Dim tmpSNlen As Integer
        Dim i As Integer


        If rdbDevProDev.Checked Then
            tmpProd = "10"
        ElseIf rdbDevLuxDev.Checked Then
            tmpProd = "20"
        Else
            tmpProd = "00"
        End If


        tmpSNlen = Len(nudSNDev.Text)
        If Val(nudSNDev.Text) = 0 Then tmpSNlen = 0
        tmpSN = nudSNDev.Text

        For i = tmpSNlen To 5
            tmpSN = "0" + tmpSN
        Next

        tmpSN2 = Mid(tmpSN, 1, 3)
        tmpSN1 = Mid(tmpSN, 4, 3)

        ' BATCH Code
        If Len(nudYearDev.Text) >= 2 Then
            tmpYear = nudYearDev.Text
        Else
            tmpYear = "0" & nudYearDev.Text
        End If

        If Len(nudMonthDev.Text) >= 2 Then
            tmpMonth = nudMonthDev.Text
        Else
            tmpMonth = "0" & nudMonthDev.Text
        End If


        txbBarcodeDev.Text = tmpProd & tmpYear & tmpMonth & tmpSN1 & tmpSN2
        txbBarcodeDev.Refresh()

    End Sub
    Private Sub rdbDevPro_CheckedChanged(sender As Object, e As EventArgs) Handles rdbDevPro.CheckedChanged
        ' CheckedChanged fires for the radio button being unchecked as well as the one being
        ' checked. This exits only when neither product is checked, so one switch can rebuild
        ' twice from the same inputs.
        If rdbDevPro.Checked = False And rdbDevLux.Checked = False Then Exit Sub
        updateBarcode()
        ' The shot count is refreshed here as well because it depends on the product choice as
        ' well as the size.
        upDateShotCount()

    End Sub

    Private Sub rdbDevLux_CheckedChanged(sender As Object, e As EventArgs) Handles rdbDevLux.CheckedChanged
        If rdbDevPro.Checked = False And rdbDevLux.Checked = False Then Exit Sub
        updateBarcode()
        upDateShotCount()

    End Sub

    Private Sub nudSN_ValueChanged(sender As Object, e As EventArgs) Handles nudSN.ValueChanged
        ' A cleared serial field is skipped, so the barcode keeps its last value until a serial is
        ' entered.
        If nudSN.Text = "" Then Exit Sub
        updateBarcode()
    End Sub

    ''' <summary>
    ''' Clicking the serial control also rebuilds the barcode, with the same empty-text guard.
    ''' </summary>
    Private Sub nudSN_Click(sender As Object, e As EventArgs) Handles nudSN.Click
        If nudSN.Text = "" Then Exit Sub
        updateBarcode()
    End Sub
#End Region

#Region "Development Device"

    ''' <summary>
    ''' Same single-command authentication as btnAuthCart_Click, but it sends "mainauth" and reports
    ''' to txbAuthBoxDev.
    ''' </summary>
    Private Sub btnAuthDev_Click(sender As Object, e As EventArgs) Handles btnAuthDev.Click
        Dim tmpCmdLocalMsg As String
        Dim rxStx, rxEtx As String
        Dim stepNo As Integer
        txbAuthBoxDev.Visible = True
        txbAuthBoxDev.Text = "RUNNING"
        txbAuthBoxDev.BackColor = Color.GreenYellow
        txbAuthBoxDev.Refresh()
        Try
            tmpCmdMessage = "mainauth"
            cmdMessage = "[sb" & tmpCmdMessage & "]"
            retErr = SendData(cmdMessage) 'Send Command
            stepNo = 0
            If retErr = True Then
                GoTo FailProc
            Else
                setTimeout = 10000 '10 detik
                retErr = ReceiveData()
            End If
            stepNo = stepNo + 1
            If (retErr = True) Then
                GoTo FailProc
            Else
                rxStx = Mid(rxMessage, 1, 1)
                rxEtx = Mid(rxMessage, InStr(rxMessage, "]"), 1)

                ' tmpCmdLocalMsg plays the same role as tmpAutoLocalMsg in the other handlers:
                ' first the echoed name, then the reply value.
                tmpCmdLocalMsg = Mid(rxMessage, 2, Len(tmpCmdMessage))

                If tmpCmdLocalMsg = tmpCmdMessage And rxStx = "[" And rxEtx = "]" Then
                    tmpCmdLocalMsg = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpCmdLocalMsg <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If
            End If
            txbAuthBoxDev.Text = "SUCCESS"
            txbAuthBoxDev.BackColor = Color.Green
        Catch ex As Exception
            GoTo FailProc
        End Try
        GoTo EndProc
FailProc:
        ' "Timeout 0" means the send failed, and "Timeout 1" means the reply was missing,
        ' malformed or not "success".
        txbAuthBoxDev.Text = "Timeout" & Str(stepNo)
        txbAuthBoxDev.BackColor = Color.Red
EndProc:
        txbAuthBoxDev.Refresh()
    End Sub
    ''' <summary>
    ''' Development-tab copy of btnToday_Click, writing to nudYearDev and nudMonthDev.
    ''' </summary>
    Private Sub btnTodayDev_Click(sender As Object, e As EventArgs) Handles btnTodayDev.Click
        Dim tmp As String

        tmp = Year(Now())
        nudYearDev.Text = Mid(tmp, 3, 2)

        tmp = Month(Now())
        If Len(tmp) < 2 Then
            tmp = "0" & tmp
        End If
        nudMonthDev.Text = tmp
    End Sub
    Private Sub rdbDevProDev_CheckedChanged(sender As Object, e As EventArgs) Handles rdbDevProDev.CheckedChanged
        ' The guard works as in rdbDevPro_CheckedChanged. Shot counts are not touched on this tab.
        If rdbDevProDev.Checked = False And rdbDevLuxDev.Checked = False Then Exit Sub
        updateBarcodeDev()
    End Sub

    Private Sub rdbDevLuxDev_CheckedChanged(sender As Object, e As EventArgs) Handles rdbDevLuxDev.CheckedChanged
        If rdbDevProDev.Checked = False And rdbDevLuxDev.Checked = False Then Exit Sub
        updateBarcodeDev()
    End Sub

    ''' <summary>
    ''' Empty serial text leaves the development barcode unchanged.
    ''' </summary>
    Private Sub nudSNDev_ValueChanged(sender As Object, e As EventArgs) Handles nudSNDev.ValueChanged
        If nudSNDev.Text = "" Then Exit Sub
        updateBarcodeDev()
    End Sub

    ''' <summary>
    ''' A click rebuilds the development barcode the same way ValueChanged does.
    ''' </summary>
    Private Sub nudSNDev_Click(sender As Object, e As EventArgs) Handles nudSNDev.Click
        If nudSNDev.Text = "" Then Exit Sub
        updateBarcodeDev()
    End Sub

#End Region

End Class
