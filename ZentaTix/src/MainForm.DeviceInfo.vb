' Form handlers that read and write a device's configuration and status record and show the
' results in text boxes. Each exchange runs in the same order: clear the fields, put a RUNNING
' marker in a status box, build a bracketed command in cmdMessage, call SendData, set setTimeout,
' call ReceiveData, check the reply in rxMessage, then split it on commas. The fields
' tmpCmdMessage, cmdMessage, retErr, setTimeout and rxMessage are shared form state, so only one
' exchange can be in progress at a time. Any send or receive error, any reply mismatch and any
' exception all lead to a red status box.
Imports System.IO.Ports.SerialPort
Imports System.Threading
Imports System.Runtime.InteropServices

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "DeviceInfo_Access"
    Private Sub btnRdInfoDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdInfoDev.Click

        ' Every field is blanked and repainted before the exchange, so after a failed read the
        ' boxes stay empty instead of keeping old values.
        txbFactoryDev.Text = ""
        txbFactoryDev.Refresh()
        txbBarcodeDev.Text = ""
        txbBarcodeDev.Refresh()
        nudYearDev.Text = ""
        nudYearDev.Refresh()
        nudMonthDev.Text = ""
        nudMonthDev.Refresh()
        nudSNDev.Text = ""
        nudSNDev.Refresh()
        rdbDevProDev.Checked = False
        rdbDevProDev.Refresh()
        rdbDevLuxDev.Checked = False
        rdbDevLuxDev.Refresh()
        txbAbroadDev.Text = ""
        txbAbroadDev.Refresh()
        txbAgencyDev.Text = ""
        txbAgencyDev.Refresh()
        txbInfoBoxDev.Visible = True
        txbInfoBoxDev.Text = "RUNNING"
        txbInfoBoxDev.BackColor = Color.GreenYellow
        txbInfoBoxDev.Refresh()
        Try

            ' tmpCmdMessage is kept apart from the framed command because the reply check compares
            ' it against the characters that follow the opening bracket of rxMessage.
            tmpCmdMessage = "rdstconf"
            cmdMessage = "[sb" + tmpCmdMessage + "]"
            retErr = SendData(cmdMessage)
            Dim retry As Integer = 0

            ' A True retErr means the step failed, and control jumps to the FAIL label.
            If retErr = True Then
                GoTo erCaseDev

            Else
                ' setTimeout is set just before ReceiveData on every exchange in this file.
                setTimeout = 1500 '1.5sec
                retErr = ReceiveData()

                retry += 1

                Dim m As String
                Dim StX_Ptr As String
                Dim EtX_Ptr As String

                If retErr = True Then
                    GoTo erCaseDev

                Else
                    StX_Ptr = Mid(rxMessage, 1, 1)
                    ' If the reply has no "]", InStr returns 0, and Mid with a start of 0 throws;
                    ' the Catch turns that into FAIL.
                    EtX_Ptr = Mid(rxMessage, InStr(rxMessage, "]", CompareMethod.Binary), 1)
                    m = Mid(rxMessage, 2, Len(tmpCmdMessage))
                    If (m = tmpCmdMessage) And (StX_Ptr = "[") And (EtX_Ptr = "]") Then
                        ' Takes the text between the first space and the first "]". For example,
                        ' "[rdstconf aa,2405000123,10,bb,cc]" gives "aa,2405000123,10,bb,cc".
                        m = Mid(rxMessage, InStr(rxMessage, " ", CompareMethod.Binary) + 1, InStr(rxMessage, "]", CompareMethod.Binary) - InStr(rxMessage, " ", CompareMethod.Binary) - 1)
                        If m = "fail" Then
                            GoTo erCaseDev
                        Else
                            ' The factory code is the text before the first comma. Each later step
                            ' removes the field it has just consumed from the front of m.
                            txbFactoryDev.Text = Mid(m, 1, InStr(m, ",", CompareMethod.Binary) - 1)
                            Dim tm As String
                            m = Mid(m, (InStr(m, ",", CompareMethod.Binary) + 1), Len(m))
                            tm = Mid(m, 1, InStr(m, ",", CompareMethod.Binary) - 1)
                            ' The date and serial field has two accepted layouts. Ten characters
                            ' are YYMMSSSSSS, so "2405000123" gives year 24, month 05 and serial
                            ' 000123. Nine characters have a one-digit year. The digits are taken
                            ' from m, which still starts with tm.
                            If (Len(tm) = 10) Then
                                nudYearDev.Text = Mid(m, 1, 2)
                                nudMonthDev.Text = Mid(m, 3, 2)
                                nudSNDev.Text = Mid(m, 5, 6)
                            ElseIf (Len(tm) = 9) Then
                                nudYearDev.Text = Mid(m, 1, 1)
                                nudMonthDev.Text = Mid(m, 2, 2)
                                nudSNDev.Text = Mid(m, 4, 6)
                            Else
                                GoTo erCaseDev
                            End If
                            m = Mid(m, (InStr(m, ",", CompareMethod.Binary) + 1), Len(m))
                            Dim dev As String
                            dev = Mid(m, 1, InStr(m, ",", CompareMethod.Binary) - 1)
                            ' The device code "10" selects the first radio button and "20" selects
                            ' the second. Any other value clears both, which does not count as a
                            ' failure.
                            If dev = "10" Then
                                rdbDevProDev.Checked = True
                                rdbDevLuxDev.Checked = False
                            ElseIf dev = "20" Then
                                rdbDevProDev.Checked = False
                                rdbDevLuxDev.Checked = True
                            Else
                                rdbDevProDev.Checked = False
                                rdbDevLuxDev.Checked = False
                            End If

                            m = Mid(m, (InStr(m, ",", CompareMethod.Binary) + 1), Len(m))
                            txbAbroadDev.Text = Mid(m, 1, InStr(m, ",", CompareMethod.Binary) - 1)
                            ' The agency field is everything after the last comma that is
                            ' consumed, up to the end of m.
                            txbAgencyDev.Text = Mid(m, (InStr(m, ",", CompareMethod.Binary) + 1), Len(m))
                        End If
                    Else
                        GoTo erCaseDev
                    End If

                End If

            End If
            txbInfoBoxDev.Text = "SUCCESS"
            txbInfoBoxDev.BackColor = Color.Green
            GoTo endCase

        Catch ex As Exception
            ' A parse error, such as a missing comma that makes Mid get a negative length, ends in
            ' the same FAIL state as a bad reply.
            GoTo erCaseDev
        End Try

erCaseDev:
        txbInfoBoxDev.Text = "FAIL"
        txbInfoBoxDev.BackColor = Color.Red

endCase:

        ' updateBarcodeDev runs after both the success path and the failure path, so the barcode
        ' box always matches whatever the fields now hold.
        Call updateBarcodeDev()
        txbInfoBoxDev.Refresh()


    End Sub

    Private Sub btnWrInfoDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrInfoDev.Click
        Dim retry As Integer
        ' A blank factory box is filled with "jomt", so the completeness check below can never
        ' fail on that box.
        If txbFactoryDev.Text = "" Then
            txbFactoryDev.Text = "jomt"
        End If
        ' The write is refused when any required field is empty or when neither device radio
        ' button is selected.
        If txbFactoryDev.Text = "" Or nudSNDev.Text = "" Or ((rdbDevProDev.Checked = False) And (rdbDevLuxDev.Checked) = False) Or _
            nudYearDev.Text = "" Or nudMonthDev.Text = "" Or txbAbroadDev.Text = "" Or txbAgencyDev.Text = "" Then

            MsgBox("정보가 부족합니다. 빈칸을 채워주세요.")
        Else
            txbInfoBoxDev.Visible = True
            txbInfoBoxDev.Text = "RUNNING"
            txbInfoBoxDev.BackColor = Color.GreenYellow
            txbInfoBoxDev.Refresh()
            Try

                Dim i, j As Integer
                j = Len(nudSNDev.Text)

                Dim paddedSN As String
                Dim m As String
                paddedSN = nudSNDev.Text
                ' Left-pads the serial with zeros to six characters. For example, "123" runs the
                ' loop for i = 3, 4 and 5, which gives "000123". A serial of six or more
                ' characters runs no passes and is sent unchanged.
                For i = j To 5
                    paddedSN = "0" + paddedSN
                Next i


                Dim devCode As String
                ' This produces the same "10" and "20" codes that the read handler decodes.
                If (rdbDevProDev.Checked = True) And (rdbDevLuxDev.Checked = False) Then
                    devCode = "10"
                ElseIf (rdbDevProDev.Checked = False) And (rdbDevLuxDev.Checked = True) Then
                    devCode = "20"
                Else
                    GoTo erCaseDevWr
                End If

                Dim ysn As String

                ' A one-digit month gets a leading zero. Year 24, month 3 and serial 123 give
                ' "2403000123", which is the ten-character layout the read handler parses. A
                ' one-digit year gives the nine-character layout.
                If (Len(nudMonthDev.Text) = 2) Then
                    ysn = nudYearDev.Text + nudMonthDev.Text + paddedSN
                ElseIf (Len(nudMonthDev.Text) = 1) Then
                    ysn = nudYearDev.Text + "0" + nudMonthDev.Text + paddedSN
                Else
                    GoTo erCaseDevWr
                End If

                tmpCmdMessage = "wrstconf"
                ' The frame is "[sbwrstconf jomt,<ysn>,<code>,<abroad>,<agency>]". Its comma order
                ' matches the fields the read handler splits out.
                cmdMessage = "[sb" + tmpCmdMessage + " jomt" + "," + ysn + "," + devCode + "," + txbAbroadDev.Text + "," + txbAgencyDev.Text + "]"
                retErr = SendData(cmdMessage)
                retry = 0

                If retErr = True Then
                    GoTo erCaseDevWr
                Else
                    setTimeout = 1500 '1.5sec
                    retErr = ReceiveData()
                    retry += 1

                    Dim StX_Ptr, EtX_Ptr As String

                    If retErr = True Then
                        GoTo erCaseDevWr
                    Else
                        StX_Ptr = Mid(rxMessage, 1, 1)
                        EtX_Ptr = Mid(rxMessage, InStr(rxMessage, "]", CompareMethod.Binary), 1)
                        m = Mid(rxMessage, 2, Len(tmpCmdMessage))

                        If (m = tmpCmdMessage) And (StX_Ptr = "[") And (EtX_Ptr = "]") Then
                            m = Mid(rxMessage, InStr(rxMessage, " ", CompareMethod.Binary) + 1, InStr(rxMessage, "]", CompareMethod.Binary) - InStr(rxMessage, " ", CompareMethod.Binary) - 1)
                            ' The only reply body accepted is exactly "success". Any other text
                            ' after the space is treated as failure.
                            If (m = "success") Then
                            Else
                                GoTo erCaseDevWr
                            End If
                        Else
                            GoTo erCaseDevWr
                        End If
                    End If
                End If

                txbInfoBoxDev.Text = "SUCCESS"
                txbInfoBoxDev.BackColor = Color.Green
                GoTo endCaseWr

            Catch ex As Exception
                GoTo erCaseDevWr
            End Try

erCaseDevWr:
            ' Str puts a space in front of non-negative numbers, so this shows "Timeout 0" when
            ' the failure came before the receive step and "Timeout 1" after it. Every failure
            ' path on the write side, including validation and exceptions, shows this same text.
            txbInfoBoxDev.Text = "Timeout" + Str(retry)
            txbInfoBoxDev.BackColor = Color.Red

endCaseWr:
            txbInfoBoxDev.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Skipped while the box is empty, e.g. right after btnRdInfoDev clears it.
    ''' </summary>
    Private Sub nudYearDev_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudYearDev.ValueChanged
        If nudYearDev.Text <> "" Then
            Call updateBarcodeDev()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the control also refreshes the barcode, in the same way as a value change, and is
    ''' skipped under the same empty-box condition.
    ''' </summary>
    Private Sub nudYearDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudYearDev.Click
        If nudYearDev.Text <> "" Then
            Call updateBarcodeDev()
        End If
    End Sub

    Private Sub nudMonthDev_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMonthDev.ValueChanged
        If nudMonthDev.Text <> "" Then
            Call updateBarcodeDev()
        End If
    End Sub

    Private Sub nudMonthDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMonthDev.Click
        If nudMonthDev.Text <> "" Then
            Call updateBarcodeDev()
        End If
    End Sub
#End Region

#Region "DeviceInfo_Access"

    ''' <summary>
    ''' These handlers drive updateBarcode from the nudYear and nudMonth controls. They mirror the
    ''' Dev set, and an empty box skips the update.
    ''' </summary>
    Private Sub nudYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudYear.ValueChanged
        If nudYear.Text <> "" Then
            Call updateBarcode()
        End If
    End Sub

    Private Sub nudYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudYear.Click
        If nudYear.Text <> "" Then
            Call updateBarcode()
        End If
    End Sub

    Private Sub nudMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMonth.ValueChanged
        If nudMonth.Text <> "" Then
            Call updateBarcode()
        End If
    End Sub

    Private Sub nudMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMonth.Click
        If nudMonth.Text <> "" Then
            Call updateBarcode()
        End If
    End Sub
#End Region

#Region "DeviceRead"
    Private Sub btnRdStatDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdStatDev.Click

        ' The status box is shown and turned green before the result fields are cleared, so the
        ' operator sees activity straight away.
        txbDevInfoBox.Visible = True

        txbDevInfoBox.BackColor = Color.GreenYellow
        txbDevInfoBox.Refresh()

        txbRuntime.Text = ""
        txbRuntime.Refresh()
        txbReadyTime.Text = ""
        txbReadyTime.Refresh()
        txbRFCnt.Text = ""
        txbRFCnt.Refresh()

        txbErrCnt.Text = ""
        txbErrCnt.Refresh()
        txbRunMode.Text = ""
        txbRunMode.Refresh()

        txbDevInfoBox.Text = "RUNNING"
        txbDevInfoBox.BackColor = Color.GreenYellow
        txbDevInfoBox.Refresh()

        Try

            ' rdstinfo uses the same framing and reply check as rdstconf. Only the body layout
            ' differs.
            tmpCmdMessage = "rdstinfo"
            cmdMessage = "[sb" + tmpCmdMessage + "]"
            retErr = SendData(cmdMessage)
            Dim retry As Integer = 0

            If retErr = True Then
                GoTo erCaseDevRd
            Else
                setTimeout = 1500 '1.5sec
                retErr = ReceiveData()
                retry += 1

                Dim StX_Ptr As String
                Dim EtX_Ptr As String
                Dim m As String

                If retErr = True Then
                    GoTo erCaseDevRd
                Else
                    StX_Ptr = Mid(rxMessage, 1, 1)
                    EtX_Ptr = Mid(rxMessage, InStr(rxMessage, "]", CompareMethod.Binary), 1)
                    m = Mid(rxMessage, 2, Len(tmpCmdMessage))

                    ' A valid reply must start with "[" followed by the command name and must
                    ' contain a "]". Otherwise the result is FAIL.
                    If (m = tmpCmdMessage) And (StX_Ptr = "[") And (EtX_Ptr = "]") Then
                        m = Mid(rxMessage, InStr(rxMessage, " ", CompareMethod.Binary) + 1, InStr(rxMessage, "]", CompareMethod.Binary) - InStr(rxMessage, " ", CompareMethod.Binary) - 1)
                        If m = "fail" Then
                            GoTo erCaseDevRd
                        Else
                            Dim totalSec As ULong
                            Dim Day, Hour, Minute, Second As String

                            ' The first field is in milliseconds. Val parses the leading number,
                            ' and dividing by 1000 gives a Double that is rounded to whole seconds
                            ' when it is stored in the ULong. For example, 90061000 gives 90061
                            ' seconds: 1 day, 1 hour, 1 minute and 1 second.
                            totalSec = CULng(Val(Mid(m, 1, InStr(m, ",", CompareMethod.Binary) - 1))) / 1000
                            Day = CStr(totalSec \ 86400)
                            Hour = CStr((totalSec Mod 86400) \ 3600)
                            Minute = CStr((totalSec Mod 3600) \ 60)
                            Second = CStr(totalSec Mod 60)

                            txbRuntime.Text = Day + "Day "
                            ' Hour is a string, but it is compared numerically here. Values below
                            ' 10 get a leading zero, so the example shows as "1Day 01:01:01".
                            If Hour < 10 Then
                                txbRuntime.Text = txbRuntime.Text + "0" + Hour + ":"
                            Else
                                txbRuntime.Text = txbRuntime.Text + Hour + ":"
                            End If
                            If Minute < 10 Then
                                txbRuntime.Text = txbRuntime.Text + "0" + Minute + ":"
                            Else
                                txbRuntime.Text = txbRuntime.Text + Minute + ":"
                            End If
                            If Second < 10 Then
                                txbRuntime.Text = txbRuntime.Text + "0" + Second
                            Else
                                txbRuntime.Text = txbRuntime.Text + Second
                            End If

                            m = Mid(m, (InStr(m, ",", CompareMethod.Binary) + 1), Len(m))
                            ' The second field is converted with CULng and no Val step, so
                            ' non-numeric text throws and the read ends in FAIL.
                            totalSec = CULng(Mid(m, 1, InStr(m, ",", CompareMethod.Binary) - 1)) / 1000
                            Day = CStr(totalSec \ 86400)
                            Hour = CStr((totalSec Mod 86400) \ 3600)
                            Minute = CStr((totalSec Mod 3600) \ 60)
                            Second = CStr(totalSec Mod 60)

                            txbReadyTime.Text = Day + "Day "
                            If Hour < 10 Then
                                txbReadyTime.Text = txbReadyTime.Text + "0" + Hour + ":"
                            Else
                                txbReadyTime.Text = txbReadyTime.Text + Hour + ":"
                            End If
                            If Minute < 10 Then
                                txbReadyTime.Text = txbReadyTime.Text + "0" + Minute + ":"
                            Else
                                txbReadyTime.Text = txbReadyTime.Text + Minute + ":"
                            End If
                            If Second < 10 Then
                                txbReadyTime.Text = txbReadyTime.Text + "0" + Second
                            Else
                                txbReadyTime.Text = txbReadyTime.Text + Second
                            End If

                            m = Mid(m, (InStr(m, ",", CompareMethod.Binary) + 1), Len(m))
                            ' The third and fourth fields are counters and are shown as received,
                            ' with no conversion.
                            txbRFCnt.Text = Mid(m, 1, InStr(m, ",", CompareMethod.Binary) - 1)

                            m = Mid(m, (InStr(m, ",", CompareMethod.Binary) + 1), Len(m))
                            txbErrCnt.Text = Mid(m, 1, InStr(m, ",", CompareMethod.Binary) - 1)

                            ' The run mode is the rest of the body after the fourth comma, so any
                            ' extra commas stay in this box.
                            txbRunMode.Text = Mid(m, (InStr(m, ",", CompareMethod.Binary) + 1), Len(m))
                        End If
                    Else
                        GoTo erCaseDevRd
                    End If
                End If
            End If
            txbDevInfoBox.Text = "SUCCESS"
            txbDevInfoBox.BackColor = Color.Green
            GoTo endCaseRd

        Catch ex As Exception
            GoTo erCaseDevRd
        End Try

erCaseDevRd:
        txbDevInfoBox.Text = "FAIL"
        txbDevInfoBox.BackColor = Color.Red

endCaseRd:

        txbDevInfoBox.Refresh()
    End Sub

    ''' <summary>
    ''' This handler only shows the status box. It sends nothing to the device.
    ''' </summary>
    Private Sub btnWrStatDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrStatDev.Click
        txbDevInfoBox.Visible = True
    End Sub
#End Region

    ''' <summary>
    ''' A double-click on the label toggles whether the shot box can be edited.
    ''' </summary>
    Private Sub LblRemainShot_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblRemainShot.DoubleClick
        If txbShot.Enabled = True Then
            txbShot.Enabled = False
        Else
            txbShot.Enabled = True
        End If
        txbShot.Refresh()
    End Sub

    ''' <summary>
    ''' This toggles the max-shot box in the same way, through a double-click on its label.
    ''' </summary>
    Private Sub LblMaxShot_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblMaxShot.DoubleClick
        If txbMaxShot.Enabled = True Then
            txbMaxShot.Enabled = False
        Else
            txbMaxShot.Enabled = True
        End If
        txbMaxShot.Refresh()
    End Sub

    Private Sub gpbCartSet_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gpbCartSet.Enter

    End Sub
End Class
