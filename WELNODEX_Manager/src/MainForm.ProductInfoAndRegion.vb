' Five click handlers exchange bracketed text commands with a device to write product information
' and to read and write front/rear sensor values and abroad/agency values. Each step builds "[sb"
' + command + optional argument + "]" into cmdMessage, calls SendData, sets setTimeout, calls
' ReceiveData, then checks that rxMessage starts with "[", echoes the command name and holds a
' "]". It takes the text between the first space and the first "]" as the result. All handlers
' share the form-level fields tmpCmdMessage, cmdMessage, retErr, rxMessage and setTimeout, so each
' step overwrites what the previous one left. Read handlers fill the text boxes that the matching
' write handlers require to be non-empty, so a read or manual entry has to come before a write.
Option Explicit On
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes four product fields in a fixed order: cartmanu, ctmodel, carttype, then cartsn. It
    ''' stops at the first step whose send, receive or reply check fails, and steps the device
    ''' already acknowledged are not undone.
    ''' </summary>
    Private Sub btnWrInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrInfo.Click

        ' nRetry is reset to 0 before each send and becomes 1 once a reply has been received, so
        ' the failure label reads "Timeout 0" when a send failed and "Timeout 1" when a reply
        ' arrived but was rejected.
        Dim nRetry As Integer
        ' An empty factory box gets a default before validation, so this field never blocks the
        ' write; the manufacture command below sends a fixed token rather than this box's text.
        If txbFactory.Text = "" Then
            txbFactory.Text = "telranor"
        End If
        ' Validation needs a serial number, a year and a month other than "0", and one choice in
        ' each radio pair. The year and month test compares the controls' displayed text, so it
        ' depends on them showing exactly "0" when unset.
        If txbFactory.Text = "" Or nudSN.Text = "" Or nudYear.Text = "0" Or nudMonth.Text = "0" Or (Not rdbDevPro.Checked And Not rdbDevLux.Checked) Or (Not rdbCT030.Checked And Not rdbCT015.Checked) Then
            MsgBox("정보가 부족합니다. 빈칸을 채워주세요.")
        Else
            ' The status is shown and Refresh is forced here because SendData and ReceiveData run
            ' synchronously inside this click handler, and the box would otherwise not repaint
            ' until the handler returns.
            txbInfoBox.Visible = True
            txbInfoBox.Text = "RUNNING"
            txbInfoBox.BackColor = Color.GreenYellow
            txbInfoBox.Refresh()

            ' A 030 cart maps to CartType 2 and a 015 cart to 1. The Else branch is only reached
            ' when both or neither are checked, and the validation above already rejects neither.
            If rdbCT030.Checked = True And rdbCT015.Checked = False Then
                CartType = 2
            ElseIf rdbCT030.Checked = False And rdbCT015.Checked = True Then
                CartType = 1
            Else
                GoTo FailProc
            End If

            ' The first digit of DevCode is the device line (1 Pro, 2 Lux) and the second is the
            ' cart (1 for 030, 2 for 015), the reverse of CartType's numbering. For example, Lux
            ' with 015 gives DevCode "22" while CartType is 1.
            Dim DevCode As String
            If rdbDevPro.Checked = True Then
                '1. Pro
                If rdbCT030.Checked = True Then
                    '1-1. 030
                    DevCode = "11"
                ElseIf rdbCT015.Checked = True Then
                    '1-2. 015
                    DevCode = "12"
                Else
                    GoTo FailProc
                End If
            ElseIf rdbDevLux.Checked = True Then
                '2. Lux
                If rdbCT030.Checked = True Then
                    '2-1. 030
                    DevCode = "21"
                ElseIf rdbCT015.Checked = True Then
                    '2-2. 015
                    DevCode = "22"
                Else
                    GoTo FailProc
                End If
            Else
                GoTo FailProc
            End If

            ' Any exception during the exchange lands in FailProc. One example is Mid getting a
            ' start of 0 when a reply contains no "]".
            Try
                'Manufacture COMMAND
                tmpCmdMessage = "cartmanu"
                cmdMessage = "[sb" + tmpCmdMessage + " TELRANOR]"
                ' A True return from SendData or ReceiveData is treated as an error, and the
                ' handler jumps to the failure label before anything else is sent.
                retErr = SendData(cmdMessage)            'SEND COMMAND
                nRetry = 0
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                'Receive
                setTimeout = 1500 '1.5 Sec
                ' setTimeout is assigned right before each ReceiveData call, so every reply gets
                ' the same wait window whatever value earlier code left in the shared field.
                retErr = ReceiveData()                  'Receive Data
                nRetry = nRetry + 1
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                Dim sBracket1 As String
                Dim eBracket1 As String
                Dim tmpCmd As String
                Dim tmpResult As String
                ' Worked check for the reply "[cartmanu success]": character 1 is "[", the first
                ' "]" sits at position 18, and Mid(rx, 2, 8) gives "cartmanu". The echo is
                ' compared only over the command's own length.
                sBracket1 = Mid(rxMessage, 1, 1)
                eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                    'Command			
                    tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    ' The result slice runs from after the first space (position 10) up to the "]"
                    ' (18): Mid(rx, 11, 7) gives "success". With no space, InStr returns 0, so the
                    ' slice starts at 1 and includes "[", and it can never equal "success".
                    If tmpResult <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If

                'ModelType COMMAND
                tmpCmdMessage = "ctmodel"
                ' The model step carries the DevCode chosen above, for example "[sbctmodel 11]"
                ' for Pro with a 030 cart.
                cmdMessage = "[sb" + tmpCmdMessage + " " + DevCode + "]"
                retErr = SendData(cmdMessage)            'SEND COMMAND
                nRetry = 0
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                'Receive
                setTimeout = 1500 '1.5 Sec
                retErr = ReceiveData()                  'Receive Data
                nRetry = nRetry + 1
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                sBracket1 = Mid(rxMessage, 1, 1)
                eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                    'Command			
                    tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpResult <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If


                'Type COMMAND
                tmpCmdMessage = "carttype"
                ' The cart-type step carries the CartType chosen above (1 or 2) as its argument.
                cmdMessage = "[sb" + tmpCmdMessage + " " + CartType + "]"
                retErr = SendData(cmdMessage)            'SEND COMMAND
                nRetry = 0
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                'Receive
                setTimeout = 1500 '1.5 Sec
                retErr = ReceiveData()                  'Receive Data
                nRetry = nRetry + 1
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                sBracket1 = Mid(rxMessage, 1, 1)
                eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                    'Command			
                    tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpResult <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If

                'SN CODE COMMAND
                Dim tmpLen As Integer
                Dim i As Integer 'roof
                Dim tmpSN As String

                ' The padding works on the up-down control's displayed text, not on a numeric
                ' value.
                tmpLen = Len(nudSN.Text)
                tmpSN = nudSN.Text

                ' The loop runs from the current length up to 5 and prepends one "0" per pass, so
                ' shorter numbers reach six characters. For example, "42" has length 2, loops for
                ' 2 through 5 and becomes "000042"; six or more characters pass through unchanged.
                For i = tmpLen To 5
                    tmpSN = "0" + tmpSN
                Next

                ' The month is zero-padded to two characters and the year text is put in front
                ' unchanged, so month "3" with serial "42" gives the year text + "03" + "000042".
                ' Any other month length fails with "Timeout 1", because nRetry still holds the
                ' carttype step's count.
                If Len(nudMonth.Text) = 2 Then
                    tmpSN = nudYear.Text + nudMonth.Text + tmpSN
                ElseIf Len(nudMonth.Text) = 1 Then
                    tmpSN = nudYear.Text + "0" + nudMonth.Text + tmpSN
                Else
                    GoTo FailProc
                End If
                tmpCmdMessage = "cartsn"
                cmdMessage = "[sb" + tmpCmdMessage + " " + tmpSN + "]"
                retErr = SendData(cmdMessage)            'SEND COMMAND
                nRetry = 0
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                'Receive
                setTimeout = 1500 '1.5 Sec
                retErr = ReceiveData()                  'Receive Data
                nRetry = nRetry + 1
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                sBracket1 = Mid(rxMessage, 1, 1)
                eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                    'Command			
                    tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpResult <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If


                'successful.
                txbInfoBox.Text = "SUCCESS"
                txbInfoBox.BackColor = Color.Green

            Catch ex As Exception
                GoTo FailProc
            End Try

            ' The jump skips the failure label so the green success status is not overwritten.
            GoTo EndProc

' Besides failed exchanges, the DevCode and CartType checks jump here before any send, while
' nRetry still holds its default of 0.
FailProc:
            txbInfoBox.Text = "Timeout" & Str(nRetry)
            txbInfoBox.BackColor = Color.Red

EndProc:
            ' Refresh repaints the status box immediately for both outcomes, since no further UI
            ' work follows in this handler.
            txbInfoBox.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Reads the front and rear sensor values with argument-less query commands. Any reply payload
    ''' other than "fail" is accepted as the value and stored in the matching text box.
    ''' </summary>
    Private Sub btnRdSensor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdSensor.Click

        ' The boxes are cleared first so a failed read leaves no stale values. If the front read
        ' succeeds and the rear fails, only txbFront is filled, and btnWrSensor will refuse to
        ' send.
        txbFront.Text = ""
        txbFront.Refresh()
        txbRear.Text = ""
        txbRear.Refresh()
        txbSensorBox.Visible = True
        txbSensorBox.Text = "RUNNING"
        txbSensorBox.BackColor = Color.GreenYellow
        txbSensorBox.Refresh()

        Try
            'FrontSensor COMMAND
            tmpCmdMessage = "frontsen"
            cmdMessage = "[sb" + tmpCmdMessage + "]"
            retErr = SendData(cmdMessage)            'SEND COMMAND
            ' Here nRetry is local to the Try block and the failure label does not show it; read
            ' failures display a plain FAIL.
            Dim nRetry As Integer = 0
            If retErr = True Then
                'COM Port Open Error
                GoTo FailProc
            End If
            'Receive
            setTimeout = 1500 '1.5 Sec
            retErr = ReceiveData()                  'Receive Data
            nRetry = nRetry + 1
            If retErr = True Then
                'COM Port Open Error
                GoTo FailProc
            End If
            Dim sBracket1 As String
            Dim eBracket1 As String
            Dim tmpCmd As String
            Dim tmpResult As String
            sBracket1 = Mid(rxMessage, 1, 1)
            eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                'Command			
                tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                ' Unlike the write steps, any payload except "fail" counts as success, so
                ' "[frontsen 123]" puts "123" into txbFront.
                If tmpResult = "fail" Then
                    GoTo FailProc
                Else

                    txbFront.Text = tmpResult
                End If

            Else
                ' A reply whose echo or brackets don't match is treated as a failure here.
                GoTo FailProc
            End If

            'RearSensor COMMAND
            tmpCmdMessage = "rearsen"
            cmdMessage = "[sb" + tmpCmdMessage + "]"
            retErr = SendData(cmdMessage)            'SEND COMMAND
            nRetry = 0
            If retErr = True Then
                'COM Port Open Error
                GoTo FailProc
            End If
            'Receive
            setTimeout = 1500 '1.5 Sec
            retErr = ReceiveData()                  'Receive Data
            nRetry = nRetry + 1
            If retErr = True Then
                'COM Port Open Error
                GoTo FailProc
            End If
            sBracket1 = Mid(rxMessage, 1, 1)
            eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                'Command			
                tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                ' Same rule as the front read: the rear payload is stored unless it is exactly
                ' "fail".
                If tmpResult = "fail" Then
                    GoTo FailProc
                Else
                    txbRear.Text = tmpResult
                End If
            Else
                GoTo FailProc
            End If


            'FRSuccessful.
            txbSensorBox.Text = "SUCCESS"
            txbSensorBox.BackColor = Color.Green

        Catch ex As Exception
            GoTo FailProc
        End Try

        GoTo EndProc

FailProc:
        ' Every failed step and every exception in this handler end here with the same FAIL text,
        ' so the label does not say which sensor failed.
        txbSensorBox.Text = "FAIL"
        txbSensorBox.BackColor = Color.Red

EndProc:
        txbSensorBox.Refresh()
    End Sub

    ''' <summary>
    ''' Sends the two text box values back to the device as arguments. Both must be non-empty, which
    ''' btnRdSensor or manual typing provides.
    ''' </summary>
    Private Sub btnWrSensor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrSensor.Click

        Dim nRetry As Integer
        If txbFront.Text = "" Or txbRear.Text = "" Then
            MsgBox("정보가 부족합니다. 빈칸을 채워주세요.")
        Else
            txbSensorBox.Visible = True
            txbSensorBox.Text = "RUNNING"
            txbSensorBox.BackColor = Color.GreenYellow
            txbSensorBox.Refresh()
            Try
                'Front Sensor Execute COMMAND
                tmpCmdMessage = "frontsen"
                ' The box text goes in exactly as typed, for example txbFront "123" gives
                ' "[sbfrontsen 123]". Nothing beyond emptiness is checked here.
                cmdMessage = "[sb" + tmpCmdMessage + " " + txbFront.Text + "]"
                retErr = SendData(cmdMessage)            'SEND COMMAND
                nRetry = 0
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                'Receive
                setTimeout = 1500 '1.5 Sec
                retErr = ReceiveData()                  'Receive Data
                nRetry = nRetry + 1
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                Dim sBracket1 As String
                Dim eBracket1 As String
                Dim tmpCmd As String
                Dim tmpResult As String
                sBracket1 = Mid(rxMessage, 1, 1)
                eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                    'Command			
                    tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    ' A write is accepted only when the payload is exactly "success"; a payload of
                    ' "fail" or any other text stops the sequence before the rear value is sent.
                    If tmpResult <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If

                'Rear Sensor Execute COMMAND
                tmpCmdMessage = "rearsen"
                ' The rear value is sent only after the front write was acknowledged, so a failed
                ' front step leaves the rear untouched.
                cmdMessage = "[sb" + tmpCmdMessage + " " + txbRear.Text + "]"
                retErr = SendData(cmdMessage)            'SEND COMMAND
                nRetry = 0
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                'Receive
                setTimeout = 1500 '1.5 Sec
                retErr = ReceiveData()                  'Receive Data
                nRetry = nRetry + 1
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                sBracket1 = Mid(rxMessage, 1, 1)
                eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                    'Command			
                    tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpResult <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If

                'successful.
                txbSensorBox.Text = "SUCCESS"
                txbSensorBox.BackColor = Color.Green

            Catch ex As Exception
                GoTo FailProc
            End Try

            GoTo EndProc

FailProc:
            ' As in btnWrInfo, the counter shows 0 for a send failure and 1 for a received but
            ' rejected reply.
            txbSensorBox.Text = "Timeout" & Str(nRetry)
            txbSensorBox.BackColor = Color.Red

EndProc:
            txbSensorBox.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Reads the abroad and agency values with argument-less queries, following the same pattern as
    ''' btnRdSensor, and fills txbAbroad and txbAgency for btnWrLocal.
    ''' </summary>
    Private Sub btnRdLocal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdLocal.Click

        ' Clearing both boxes first means a partial failure leaves at least one empty, which
        ' blocks btnWrLocal until the user re-reads or types the value.
        txbAbroad.Text = ""
        txbAbroad.Refresh()
        txbAgency.Text = ""
        txbAgency.Refresh()
        txbLocalBox.Visible = True
        txbLocalBox.Text = "RUNNING"
        txbLocalBox.BackColor = Color.GreenYellow
        txbLocalBox.Refresh()

        Try
            'Abroad COMMAND
            tmpCmdMessage = "ctabroad"
            cmdMessage = "[sb" + tmpCmdMessage + "]"
            retErr = SendData(cmdMessage)            'SEND COMMAND
            Dim nRetry As Integer = 0
            If retErr = True Then
                'COM Port Open Error
                GoTo FailProc
            End If
            'Receive
            setTimeout = 1500 '1.5 Sec
            retErr = ReceiveData()                  'Receive Data
            nRetry = nRetry + 1
            If retErr = True Then
                'COM Port Open Error
                GoTo FailProc
            End If
            Dim sBracket1 As String
            Dim eBracket1 As String
            Dim tmpCmd As String
            Dim tmpResult As String
            sBracket1 = Mid(rxMessage, 1, 1)
            eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                'Command			
                tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                ' Any abroad payload other than "fail" is accepted and displayed as-is.
                If tmpResult = "fail" Then
                    GoTo FailProc
                Else
                    txbAbroad.Text = tmpResult
                End If
            Else
                GoTo FailProc
            End If

            'Agency COMMAND
            tmpCmdMessage = "ctagency"
            cmdMessage = "[sb" + tmpCmdMessage + "]"
            retErr = SendData(cmdMessage)            'SEND COMMAND
            nRetry = 0
            If retErr = True Then
                'COM Port Open Error
                GoTo FailProc
            End If
            'Receive
            setTimeout = 1500 '1.5 Sec
            retErr = ReceiveData()                  'Receive Data
            nRetry = nRetry + 1
            If retErr = True Then
                'COM Port Open Error
                GoTo FailProc
            End If
            sBracket1 = Mid(rxMessage, 1, 1)
            eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                'Command			
                tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                ' The agency payload follows the same rule: anything but "fail" is stored.
                If tmpResult = "fail" Then
                    GoTo FailProc
                Else
                    txbAgency.Text = tmpResult
                End If
            Else
                GoTo FailProc
            End If
            txbAgency.Text = tmpResult

            'successful.
            txbLocalBox.Text = "SUCCESS"
            txbLocalBox.BackColor = Color.Green

        Catch ex As Exception
            GoTo FailProc
        End Try

        GoTo EndProc

FailProc:
        ' Read failures show FAIL without a step counter, matching the sensor read handler.
        txbLocalBox.Text = "FAIL"
        txbLocalBox.BackColor = Color.Red

EndProc:
        txbLocalBox.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the abroad and agency values from their text boxes in that order, and stops at the
    ''' first step that is not acknowledged with "success".
    ''' </summary>
    Private Sub btnWrLocal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrLocal.Click

        Dim nRetry As Integer
        ' Both boxes must hold text. An empty one shows the fill-in prompt and sends nothing.
        If txbAbroad.Text = "" Or txbAgency.Text = "" Then
            MsgBox("정보가 부족합니다. 빈칸을 채워주세요.")
        Else

            txbLocalBox.Visible = True
            txbLocalBox.Text = "RUNNING"
            txbLocalBox.BackColor = Color.GreenYellow
            txbLocalBox.Refresh()

            Try
                'Abroad Execute COMMAND
                tmpCmdMessage = "ctabroad"
                ' The abroad box text is appended after one space as typed, for example
                ' "[sbctabroad " + text + "]".
                cmdMessage = "[sb" + tmpCmdMessage + " " + txbAbroad.Text + "]"
                retErr = SendData(cmdMessage)            'SEND COMMAND
                nRetry = 0
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                'Receive
                setTimeout = 1500 '1.5 Sec
                retErr = ReceiveData()                  'Receive Data
                nRetry = nRetry + 1
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                Dim sBracket1 As String
                Dim eBracket1 As String
                Dim tmpCmd As String
                Dim tmpResult As String
                sBracket1 = Mid(rxMessage, 1, 1)
                eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                    'Command			
                    tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpResult <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If

                'Agency Execute COMMAND
                tmpCmdMessage = "ctagency"
                ' The agency step runs only after the abroad write was acknowledged, so a failed
                ' abroad step leaves the agency value on the device unchanged.
                cmdMessage = "[sb" + tmpCmdMessage + " " + txbAgency.Text + "]"
                retErr = SendData(cmdMessage)            'SEND COMMAND
                nRetry = 0
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                'Receive
                setTimeout = 1500 '1.5 Sec
                retErr = ReceiveData()                  'Receive Data
                nRetry = nRetry + 1
                If retErr = True Then
                    'COM Port Open Error
                    GoTo FailProc
                End If
                sBracket1 = Mid(rxMessage, 1, 1)
                eBracket1 = Mid(rxMessage, InStr(rxMessage, "]"), 1)
                tmpCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
                If tmpCmd = tmpCmdMessage And sBracket1 = "[" And eBracket1 = "]" Then
                    'Command			
                    tmpResult = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                    If tmpResult <> "success" Then
                        GoTo FailProc
                    End If
                Else
                    GoTo FailProc
                End If

                'successful.
                txbLocalBox.Text = "SUCCESS"
                txbLocalBox.BackColor = Color.Green

            Catch ex As Exception
                GoTo FailProc
            End Try

            GoTo EndProc

FailProc:
            ' The counter follows the same rule as the other write handlers: 0 after a failed
            ' send, 1 after a rejected reply.
            txbLocalBox.Text = "Timeout" & Str(nRetry)
            txbLocalBox.BackColor = Color.Red

EndProc:
            txbLocalBox.Refresh()
        End If

    End Sub

End Class
