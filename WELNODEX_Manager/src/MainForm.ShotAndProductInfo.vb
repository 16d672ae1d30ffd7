' Drives a connected device through a bracketed text protocol: it writes a frequency and a power
' setting, reads and writes two shot counters, and reads manufacturing information into the form.
' Each exchange puts a command of the form "[sb<name> <arg>]" into the shared cmdMessage field and
' sends it with SendData. It then sets setTimeout to 1500, calls ReceiveData and checks that
' rxMessage starts with "[", contains "]" and echoes the name without the sb prefix. The text
' between the first space and "]" is the payload: "success" for writes, the value for reads, and
' "fail" when the device rejects the request. Each handler turns its status box GreenYellow while
' running, Green on success and Red when any step fails, jumping to a single failure label.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub btnWrCart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrCart.Click
        Dim errCnt As Integer
        Dim setPwr As Integer
        Dim headerChar As String
        Dim trailerChar As String
        Dim echoCmdMessage As String

        ' Both fields must be filled. An empty one shows a message and returns before the status
        ' box is touched or anything is sent.
        If txbCartFrq.Text = "" Or txbCartPower.Text = "" Then
            MsgBox("정보가 부족합니다. 빈칸을 채워주세요.")
            Exit Sub
        End If

        ' Frequency text may be at most six characters, and power must lie within -0.5..0.5 as
        ' read by Val. Val parses a leading number and returns 0 for non-numeric text, so "abc"
        ' passes the power check as 0.
        If Len(txbCartFrq.Text) > 6 Or Val(txbCartPower.Text) < -0.5 Or Val(txbCartPower.Text) > 0.5 Then
            MsgBox("입력 정보 형식을 확인해주세요.")
            Exit Sub
        End If

        ' Refresh paints RUNNING at once, because the rest of the handler runs synchronously on
        ' the UI thread.
        txbCartBox.Visible = True
        txbCartBox.Text = "RUNNING"
        txbCartBox.BackColor = Color.GreenYellow
        txbCartBox.Refresh()

        Try
            tmpCmdMessage = "cartfreq"
            ' For example, frequency 123456 produces "[sbcartfreq 123456]".
            cmdMessage = "[sb" & tmpCmdMessage & " " & txbCartFrq.Text & "]"

            ' retErr True means failure. errCnt is set to 0 after the send, so a send failure
            ' shows "Timeout 0".
            retErr = SendData(cmdMessage)

            errCnt = 0

            If retErr = True Then
                GoTo TxTimeOut
            End If

            ' setTimeout is a shared field assigned before every ReceiveData call, and the reply
            ' is read from rxMessage.
            setTimeout = 1500

            retErr = ReceiveData()

            ' From here on errCnt is 1, so a receive failure or a malformed reply shows "Timeout
            ' 1".
            errCnt += 1

            If retErr = True Then
                GoTo TxTimeOut
            End If

            ' For the reply "[cartfreq success]", the header is "[" and the trailer is the
            ' character at the first "]" (position 18). The echo is 8 characters starting at
            ' position 2, which gives "cartfreq".
            headerChar = Mid(rxMessage, 1, 1)
            trailerChar = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            echoCmdMessage = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If echoCmdMessage = tmpCmdMessage And headerChar = "[" And trailerChar = "]" Then
                ' The payload lies between the first space and the first "]". In "[cartfreq
                ' success]" the space is at 10 and "]" at 18, so the length is 18-10-1=7, giving
                ' "success".
                echoCmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                ' Any payload other than success, including fail, aborts here, so power is only
                ' sent after the frequency was accepted.
                If echoCmdMessage <> "success" Then
                    GoTo TxTimeOut
                End If
            Else
                GoTo TxTimeOut
            End If

            ' Power is scaled by 100 and rounded by CInt. For example, 0.25 becomes 25 and -0.5
            ' becomes -50. The exact half 0.125 gives 12.5, which CInt rounds to even, 12.
            setPwr = CInt(Val(txbCartPower.Text) * 100)

            tmpCmdMessage = "ctpower"
            cmdMessage = "[sb" & tmpCmdMessage & " " & setPwr & "]"

            retErr = SendData(cmdMessage)

            errCnt = 0

            If retErr = True Then
                GoTo TxTimeOut
            End If

            setTimeout = 1500

            retErr = ReceiveData()

            errCnt += 1

            If retErr = True Then
                GoTo TxTimeOut
            End If

            headerChar = Mid(rxMessage, 1, 1)
            trailerChar = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            echoCmdMessage = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If echoCmdMessage = tmpCmdMessage And headerChar = "[" And trailerChar = "]" Then
                echoCmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                If echoCmdMessage <> "success" Then
                    GoTo TxTimeOut
                End If
            Else
                GoTo TxTimeOut
            End If

            txbCartBox.Text = "SUCCESS"
            txbCartBox.BackColor = Color.Green

        Catch ex As Exception
            ' Any exception lands on the failure label with whatever errCnt had reached. One
            ' example is Mid receiving a negative length when the only space comes after "]".
            GoTo TxTimeOut
        End Try

        ' The success path skips over the failure label.
        GoTo exitSelection

TxTimeOut:
        ' Str puts a leading space before non-negative numbers, giving "Timeout 0" or "Timeout 1".
        txbCartBox.Text = "Timeout" & Str(errCnt)
        txbCartBox.BackColor = Color.Red
exitSelection:
        ' Both paths end here, so the final colour and text are painted either way.
        txbCartBox.Refresh()
    End Sub

    ''' <summary>
    ''' Reads the current count into txbShot and then the maximum into txbMaxShot. Both boxes are
    ''' cleared first, so a failed read leaves them empty, except that a current count already shown
    ''' stays if the second read fails.
    ''' </summary>
    Private Sub btnRdShot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdShot.Click
        Dim errCnt As Integer
        Dim headerChar As String
        Dim trailerChar As String
        Dim echoCmdMessage As String

        txbShot.Text = ""
        txbShot.Refresh()

        txbMaxShot.Text = ""
        txbMaxShot.Refresh()


        txbShotBox.Visible = True
        txbShotBox.Text = "RUNNING"
        txbShotBox.BackColor = Color.GreenYellow
        txbShotBox.Refresh()

        Try
            tmpCmdMessage = "rshotcnt"
            ' The read form carries no argument: "[sbrshotcnt]".
            cmdMessage = "[sb" & tmpCmdMessage & "]"

            retErr = SendData(cmdMessage)

            errCnt = 0

            If retErr = True Then
                GoTo TxTimeOut
            End If

            setTimeout = 1500

            retErr = ReceiveData()

            errCnt += 1

            If retErr = True Then
                GoTo TxTimeOut
            End If

            headerChar = Mid(rxMessage, 1, 1)
            trailerChar = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            echoCmdMessage = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If echoCmdMessage = tmpCmdMessage And headerChar = "[" And trailerChar = "]" Then
                echoCmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                ' Only the literal fail is rejected. Any other payload, even an empty one, is
                ' shown as the count.
                If echoCmdMessage = "fail" Then
                    GoTo TxTimeOut
                End If

                txbShot.Text = echoCmdMessage
            Else
                GoTo TxTimeOut
            End If

            ' The maximum is queried only after the current count was read successfully.
            tmpCmdMessage = "tshotcnt"
            cmdMessage = "[sb" & tmpCmdMessage & "]"

            retErr = SendData(cmdMessage)

            errCnt = 0

            If retErr = True Then
                GoTo TxTimeOut
            End If

            setTimeout = 1500

            retErr = ReceiveData()

            errCnt += 1

            If retErr = True Then
                GoTo TxTimeOut
            End If

            headerChar = Mid(rxMessage, 1, 1)
            trailerChar = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            echoCmdMessage = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If echoCmdMessage = tmpCmdMessage And headerChar = "[" And trailerChar = "]" Then
                echoCmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                If echoCmdMessage = "fail" Then
                    GoTo TxTimeOut
                End If

                txbMaxShot.Text = echoCmdMessage
            Else
                GoTo TxTimeOut
            End If

            txbShotBox.Text = "SUCCESS"
            txbShotBox.BackColor = Color.Green

        Catch ex As Exception
            GoTo TxTimeOut
        End Try

        GoTo exitSelection

TxTimeOut:
        ' This handler reports FAIL without errCnt, unlike the write handlers.
        txbShotBox.Text = "FAIL"
        txbShotBox.BackColor = Color.Red
exitSelection:
        txbShotBox.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the current and maximum shot counts using the same command names as the read, now
    ''' with an argument.
    ''' </summary>
    Private Sub btnWrShot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrShot.Click
        Dim errCnt As Integer
        Dim headerChar As String
        Dim trailerChar As String
        Dim echoCmdMessage As String

        If txbShot.Text = "" Or txbMaxShot.Text = "" Then
            MsgBox("정보가 부족합니다. 빈칸을 채워주세요.")
            Exit Sub
        End If

        ' Val compares numerically, so 900 against 1000 passes. Non-numeric text counts as 0.
        If Val(txbShot.Text) > Val(txbMaxShot.Text) Then
            MsgBox("입력 정보 형식을 확인해주세요.")
            Exit Sub
        End If

        txbShotBox.Visible = True
        txbShotBox.Text = "RUNNING"
        txbShotBox.BackColor = Color.GreenYellow
        txbShotBox.Refresh()

        ' Disabled boxes are overwritten with a preset chosen by the device and CT radio pair. For
        ' example, Pro with CT030 sends 6100 for both counts. This runs after validation, so the
        ' preset values themselves are not checked against the limit.
        If rdbDevPro.Checked = True And rdbCT030.Checked = True Then
            If txbShot.Enabled = False Then txbShot.Text = 6100
            If txbMaxShot.Enabled = False Then txbMaxShot.Text = 6100
        ElseIf rdbDevPro.Checked = True And rdbCT015.Checked = True Then
            If txbShot.Enabled = False Then txbShot.Text = 60100
            If txbMaxShot.Enabled = False Then txbMaxShot.Text = 60100
        ElseIf rdbDevLux.Checked = True And rdbCT030.Checked = True Then
            If txbShot.Enabled = False Then txbShot.Text = 3000
            If txbMaxShot.Enabled = False Then txbMaxShot.Text = 3000
        ElseIf rdbDevLux.Checked = True And rdbCT015.Checked = True Then
            If txbShot.Enabled = False Then txbShot.Text = 30000
            If txbMaxShot.Enabled = False Then txbMaxShot.Text = 30000
        Else
            ' With no matching radio pair nothing is sent, and errCnt is still 0, so the box shows
            ' "Timeout 0".
            GoTo TxTimeOut
        End If

        Try
            tmpCmdMessage = "rshotcnt"
            ' For example, a count of 5000 produces "[sbrshotcnt 5000]".
            cmdMessage = "[sb" & tmpCmdMessage & " " & txbShot.Text & "]"

            retErr = SendData(cmdMessage)

            errCnt = 0

            If retErr = True Then
                GoTo TxTimeOut
            End If

            setTimeout = 1500

            retErr = ReceiveData()

            errCnt += 1

            If retErr = True Then
                GoTo TxTimeOut
            End If

            headerChar = Mid(rxMessage, 1, 1)
            trailerChar = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            echoCmdMessage = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If echoCmdMessage = tmpCmdMessage And headerChar = "[" And trailerChar = "]" Then
                echoCmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                ' Only success is accepted. If this write fails, the maximum is never sent.
                If echoCmdMessage <> "success" Then
                    GoTo TxTimeOut
                End If
            Else
                GoTo TxTimeOut
            End If


            tmpCmdMessage = "tshotcnt"
            ' The maximum is written second, using the text that may have been preset above.
            cmdMessage = "[sb" & tmpCmdMessage & " " & txbMaxShot.Text & "]"

            retErr = SendData(cmdMessage)

            errCnt = 0

            If retErr = True Then
                GoTo TxTimeOut
            End If

            setTimeout = 1500

            retErr = ReceiveData()

            errCnt += 1

            If retErr = True Then
                GoTo TxTimeOut
            End If

            headerChar = Mid(rxMessage, 1, 1)
            trailerChar = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            echoCmdMessage = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If echoCmdMessage = tmpCmdMessage And headerChar = "[" And trailerChar = "]" Then
                echoCmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                If echoCmdMessage <> "success" Then
                    GoTo TxTimeOut
                End If
            Else
                GoTo TxTimeOut
            End If

            txbShotBox.Text = "SUCCESS"
            txbShotBox.BackColor = Color.Green

        Catch ex As Exception
            GoTo TxTimeOut
        End Try

        GoTo exitSelection

TxTimeOut:
        ' The errCnt value distinguishes a send failure (0) from a receive or reply failure (1).
        txbShotBox.Text = "Timeout" & Str(errCnt)
        txbShotBox.BackColor = Color.Red
exitSelection:
        txbShotBox.Refresh()
    End Sub

    Private Sub cboComPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboComPort.SelectedIndexChanged
        ' Choosing any port enables cmdSerial, and nothing here disables it again.
        cmdSerial.Enabled = True
    End Sub

    Private Sub rdbCT080_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Queries cartmanu, ctmodel, carttype and cartsn in that fixed order, stopping at the first
    ''' failure except where noted. Fields filled before a failure keep their values.
    ''' </summary>
    Private Sub btnRdInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdInfo.Click
        Dim errCnt As Integer
        Dim headerChar As String
        Dim trailerChar As String
        Dim echoCmdMessage As String
        Dim modelCode As String

        'Get Factory
        txbFactory.Text = ""
        ' Every target control is cleared before querying, so stale values from an earlier read
        ' never remain.
        txbFactory.Refresh()

        txbBarcode.Text = ""
        txbBarcode.Refresh()

        'Get SN
        nudYear.Text = ""
        nudYear.Refresh()
        nudMonth.Text = ""
        nudMonth.Refresh()
        nudSN.Text = ""
        nudSN.Refresh()

        'Get Model
        txbModel.Text = ""
        txbModel.Refresh()

        ' Both device radios are unchecked, so an unknown model code later leaves neither
        ' selected.
        rdbDevPro.Checked = False
        rdbDevPro.Refresh()
        rdbDevLux.Checked = False
        rdbDevLux.Refresh()

        'Get CT
        rdbCT015.Checked = False
        rdbCT015.Refresh()
        rdbCT030.Checked = False
        rdbCT030.Refresh()

        Me.txbInfoBox.Visible = True
        txbInfoBox.Text = "RUNNING"
        txbInfoBox.BackColor = Color.GreenYellow
        Me.txbInfoBox.Refresh()

        Try
            tmpCmdMessage = "cartmanu"
            cmdMessage = "[sb" & tmpCmdMessage & "]"

            retErr = SendData(cmdMessage)

            errCnt = 0

            If retErr = True Then
                GoTo catchError
            End If

            setTimeout = 1500

            retErr = ReceiveData()

            errCnt += 1

            If retErr = True Then
                GoTo catchError
            End If

            headerChar = Mid(rxMessage, 1, 1)
            trailerChar = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            echoCmdMessage = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If echoCmdMessage = tmpCmdMessage And headerChar = "[" And trailerChar = "]" Then
                echoCmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                If echoCmdMessage = "fail" Then
                    GoTo catchError
                End If

                ' The factory payload is shown verbatim.
                txbFactory.Text = echoCmdMessage
            Else
                GoTo catchError
            End If

            tmpCmdMessage = "ctmodel"

            cmdMessage = "[sb" & tmpCmdMessage & "]"

            retErr = SendData(cmdMessage)

            errCnt = 0

            If retErr = True Then
                GoTo catchError
            End If

            setTimeout = 1500

            retErr = ReceiveData()

            errCnt += 1

            If retErr = True Then
                GoTo catchError
            End If

            headerChar = Mid(rxMessage, 1, 1)
            trailerChar = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            echoCmdMessage = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If echoCmdMessage = tmpCmdMessage And headerChar = "[" And trailerChar = "]" Then
                echoCmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                If echoCmdMessage = "fail" Then
                    GoTo catchError
                End If

                ' Only the first two payload characters select the device. For example, "1105"
                ' gives "11", which selects Pro, and "21" selects Lux.
                modelCode = Mid(echoCmdMessage, 1, 2)

                If modelCode = "11" Then
                    rdbDevPro.Checked = True
                    rdbDevLux.Checked = False
                ElseIf modelCode = "21" Then
                    rdbDevPro.Checked = False
                    rdbDevLux.Checked = True
                Else
                    ' Any other code leaves both device radios unchecked rather than failing the
                    ' read.
                    rdbDevPro.Checked = False
                    rdbDevLux.Checked = False
                End If
            Else
                GoTo catchError
            End If

            tmpCmdMessage = "carttype"
            cmdMessage = "[sb" & tmpCmdMessage & "]"

            retErr = SendData(cmdMessage)

            errCnt = 0

            If retErr = True Then
                GoTo catchError
            End If

            setTimeout = 1500

            retErr = ReceiveData()

            errCnt += 1

            If retErr = True Then
                GoTo catchError
            End If

            headerChar = Mid(rxMessage, 1, 1)
            trailerChar = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            echoCmdMessage = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If echoCmdMessage = tmpCmdMessage And headerChar = "[" And trailerChar = "]" Then
                echoCmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                ' Here a malformed reply does not jump to the failure label. echoCmdMessage then
                ' still holds the echoed name, which matches neither "1" nor "2", so the sequence
                ' continues.
                If echoCmdMessage = "fail" Then
                    GoTo catchError
                End If
            End If

            ' "1" checks CT015 and "2" checks CT030. Anything else clears both.
            If echoCmdMessage = "1" Then
                rdbCT015.Checked = True
            ElseIf echoCmdMessage = "2" Then
                rdbCT030.Checked = True
            Else
                rdbCT015.Checked = False
                rdbCT030.Checked = False
            End If

            tmpCmdMessage = "cartsn"
            cmdMessage = "[sb" & tmpCmdMessage & "]"

            retErr = SendData(cmdMessage)

            errCnt = 0

            If retErr = True Then
                GoTo catchError
            End If

            setTimeout = 1500

            retErr = ReceiveData()

            errCnt += 1

            If retErr = True Then
                GoTo catchError
            End If

            headerChar = Mid(rxMessage, 1, 1)
            trailerChar = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            echoCmdMessage = Mid(rxMessage, 2, Len(tmpCmdMessage))

            If echoCmdMessage = tmpCmdMessage And headerChar = "[" And trailerChar = "]" Then
                echoCmdMessage = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)

                If echoCmdMessage = "fail" Then
                    GoTo catchError
                End If

                ' A ten-character serial splits 2/2/6, so "2403000123" gives year 24, month 03 and
                ' serial 000123. A nine-character serial splits 1/2/6, so "403000123" gives 4, 03
                ' and 000123.
                If Len(echoCmdMessage) = 10 Then
                    nudYear.Text = Mid(echoCmdMessage, 1, 2)
                    nudMonth.Text = Mid(echoCmdMessage, 3, 2)
                    nudSN.Text = Mid(echoCmdMessage, 5, 6)
                ElseIf Len(echoCmdMessage) = 9 Then
                    nudYear.Text = Mid(echoCmdMessage, 1, 1)
                    nudMonth.Text = Mid(echoCmdMessage, 2, 2)
                    nudSN.Text = Mid(echoCmdMessage, 4, 6)
                Else
                    ' Any other serial length fails the whole read.
                    GoTo catchError
                End If
            Else
                GoTo catchError
            End If

            Me.txbInfoBox.Text = "SUCCESS"
            txbInfoBox.BackColor = Color.Green

        Catch ex As Exception
            GoTo catchError
        End Try

        GoTo exitSelection

catchError:
        Me.txbInfoBox.Text = "FAIL"
        txbInfoBox.BackColor = Color.Red
exitSelection:

        ' updateBarcode runs after both success and failure, using whatever fields were filled
        ' before the status box is repainted.
        updateBarcode()

        Me.txbInfoBox.Refresh()

    End Sub
End Class
