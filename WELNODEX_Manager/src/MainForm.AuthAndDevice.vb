' Drives two panels of the form, one for a cartridge and one for a main device, that talk to
' hardware through bracketed text commands and build a barcode string from the panel's inputs.
' Each exchange uses the same form-level members: it sets tmpCmdMessage, wraps it as "[sb...]" in
' cmdMessage, calls SendData, sets setTimeout and calls ReceiveData, then checks rxMessage.
' SendData and ReceiveData return True on failure. The status box reads RUNNING first, then
' SUCCESS or a red failure text. Radio-button and numeric-field handlers recompute the barcode
' whenever an input changes, so the displayed code follows the inputs without a separate button.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Cartridge"
    ''' <summary>
    ''' Sends "[sbcartauth]" and accepts only a reply echoing the command whose parameter is exactly
    ''' "success". Any send or receive error, malformed reply, other parameter or exception jumps to
    ''' TimeoutProc.
    ''' </summary>
    Private Sub btnAuthCart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthCart.Click
        Dim retry As Integer

        txbAuthBox.Visible = True
        txbAuthBox.Text = "RUNNING"
        txbAuthBox.BackColor = Color.GreenYellow
        txbAuthBox.Refresh()

        Try
            tmpCmdMessage = "cartauth"
            cmdMessage = "[sb" + tmpCmdMessage + "]"
            retErr = SendData(cmdMessage)
            ' retry counts completed steps: 0 means the send failed, and 1 means the reply was
            ' missing or rejected. Str adds a leading space, giving "Timeout 0" or "Timeout 1".
            retry = 0
            If retErr = True Then
                GoTo TimeoutProc
            End If

            ' The authentication reply gets 10000, while the info read and write commands use
            ' 1500.
            setTimeout = 10000
            retErr = ReceiveData()
            retry += 1
            If retErr = True Then
                GoTo TimeoutProc
            End If

            Dim resultEscStart As String
            Dim resultEscFinish As String
            Dim resultCmd As String
            Dim resultCmdParam As String

            ' Checks the frame of a reply such as "[cartauth success]": "[" is at position 1, the
            ' name starts at 2, and "]" is found with InStr.
            resultEscStart = Mid(rxMessage, 1, 1)
            resultEscFinish = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            resultCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If resultCmd = tmpCmdMessage And resultEscStart = "[" And resultEscFinish = "]" Then
                ' Takes the text between the first space and "]". In "[cartauth success]" the
                ' space is at 10 and "]" at 18, so Mid(11, 7) gives "success".
                resultCmdParam = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                If resultCmdParam = "success" Then
                Else
                    GoTo TimeoutProc
                End If
            Else
                GoTo TimeoutProc
            End If

            txbAuthBox.Text = "SUCCESS"
            txbAuthBox.BackColor = Color.Green
        Catch exception As Exception
            GoTo TimeoutProc
        End Try

        GoTo ProcFinish

TimeoutProc:
        txbAuthBox.Text = "Timeout" + Str(retry)
        txbAuthBox.BackColor = Color.Red
ProcFinish:
        txbAuthBox.Refresh()
    End Sub
    ''' <summary>
    ''' Fills the year with the last two digits of the four-digit current year and the month as two
    ''' digits, so month 7 becomes "07". Setting these texts raises the year and month handlers,
    ''' which rebuild the barcode.
    ''' </summary>
    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        Dim currYear As String
        Dim currMonth As String
        currYear = Year(Now)
        nudYear.Text = Mid(currYear, 3, 2)
        currMonth = Month(Now)
        If Len(currMonth) < 2 Then
            currMonth = "0" + currMonth
        End If
        nudMonth.Text = currMonth
    End Sub

#End Region

#Region "Device"
    ''' <summary>
    ''' Sets the current and maximum shot counts from the device and cartridge pair. If either radio
    ''' group has nothing checked, no branch matches and both fields keep their old values.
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
    ''' Builds the cartridge barcode as device digit, cartridge digit, two-digit year, two-digit
    ''' month, then the last three and the first three digits of the six-digit serial. For Pro,
    ''' CT030, year "9", month "3" and serial "42", the result is "1"+"1"+"09"+"03"+"042"+"000" =
    ''' "110903042000".
    ''' </summary>
    Private Sub updateBarcode()
        Dim iCount As Integer
        Dim bcDev As String
        Dim bcCT As String
        Dim bcSN1 As String
        Dim bcSN2 As String
        Dim bcSN As String
        Dim bcMon As String
        Dim bcYear As String

        If rdbDevPro.Checked Then
            bcDev = "1"
        ElseIf rdbDevLux.Checked Then
            bcDev = "2"
        Else
            bcDev = "0"
        End If

        If rdbCT030.Checked Then
            bcCT = "1"
        ElseIf rdbCT015.Checked Then
            bcCT = "2"
        Else
            bcCT = "0"
        End If

        Dim bcSNLen As Integer
        bcSNLen = Len(nudSN.Text)
        ' A zero or non-numeric serial counts as length 0, so the loop below prepends six zeros.
        ' "0" becomes "0000000", and both halves then read "000".
        If Val(nudSN.Text) = 0 Then
            bcSNLen = 0
        End If

        bcSN = nudSN.Text
        ' Runs 6 - length times: "42" gets four zeros and becomes "000042". A serial of six or
        ' more characters gets none, and only its first six characters are used below.
        For iCount = bcSNLen To 5
            bcSN = "0" + bcSN
        Next iCount 'change to 6 digit SN

        bcSN1 = Mid(bcSN, 1, 3)
        bcSN2 = Mid(bcSN, 4, 3)

        ' Pads only a one-character year or month. An empty text also becomes just "0", and longer
        ' texts pass through unchanged.
        If Len(nudYear.Text) >= 2 Then
            bcYear = nudYear.Text
        Else
            bcYear = "0" + nudYear.Text
        End If

        If Len(nudMonth.Text) >= 2 Then
            bcMon = nudMonth.Text
        Else
            bcMon = "0" + nudMonth.Text
        End If

        txbBarcode.Text = bcDev + bcCT + bcYear + bcMon + bcSN2 + bcSN1
        txbBarcode.Refresh()
    End Sub

    ''' <summary>
    ''' Main-device variant of the barcode: a two-digit device code ("10", "20" or "00"), no
    ''' cartridge digit, then year, month and the serial halves swapped. Padding follows the same
    ''' rules as updateBarcode.
    ''' </summary>
    Private Sub updateBarcodeDev()
        Dim iCount As Integer
        Dim bcDevDev As String
        Dim bcSN1Dev As String
        Dim bcSN2Dev As String
        Dim bcSNDev As String
        Dim bcMonDev As String
        Dim bcYearDev As String

        If rdbDevProDev.Checked Then
            bcDevDev = "10"
        ElseIf rdbDevLuxDev.Checked Then
            bcDevDev = "20"
        Else
            bcDevDev = "00"
        End If

        Dim bcSNLen As Integer
        bcSNLen = Len(nudSNDev.Text)
        If Val(nudSNDev.Text) = 0 Then
            bcSNLen = 0
        End If

        bcSNDev = nudSNDev.Text
        For iCount = bcSNLen To 5
            bcSNDev = "0" + bcSNDev
        Next iCount 'change to 6 digit SN

        bcSN1Dev = Mid(bcSNDev, 1, 3)
        bcSN2Dev = Mid(bcSNDev, 4, 3)

        If Len(nudYearDev.Text) >= 2 Then
            bcYearDev = nudYearDev.Text
        Else
            bcYearDev = "0" + nudYearDev.Text
        End If

        If Len(nudMonthDev.Text) >= 2 Then
            bcMonDev = nudMonthDev.Text
        Else
            bcMonDev = "0" + nudMonthDev.Text
        End If

        txbBarcodeDev.Text = bcDevDev + bcYearDev + bcMonDev + bcSN2Dev + bcSN1Dev
        txbBarcodeDev.Refresh()
    End Sub

    Private Sub rdbDevPro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDevPro.CheckedChanged
        ' Exits only when neither device button is checked, for example while btnRdInfoDev clears
        ' both. Otherwise it refreshes the barcode and the shot counts.
        If Not rdbDevPro.Checked And Not rdbDevLux.Checked Then
            Exit Sub
        End If

        updateBarcode()
        upDateShotCount()
    End Sub

    Private Sub rdbDevLux_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDevLux.CheckedChanged
        If Not rdbDevPro.Checked And Not rdbDevLux.Checked Then
            Exit Sub
        End If

        updateBarcode()
        upDateShotCount()
    End Sub

    Private Sub nudSN_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSN.ValueChanged
        ' An empty serial text is skipped. The reset in btnRdInfoDev and in-progress edits can
        ' leave the field blank.
        If nudSN.Text <> "" Then
            updateBarcode()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the field also rebuilds the barcode from its current text, not only a committed
    ''' value change.
    ''' </summary>
    Private Sub nudSN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSN.Click
        If nudSN.Text <> "" Then
            updateBarcode()
        End If
    End Sub

#End Region

#Region "Develop"

    ''' <summary>
    ''' Same exchange as btnAuthCart_Click but with the "mainauth" command, writing its status to
    ''' the main-device box. The reply must be "[mainauth success]" in the same bracketed form.
    ''' </summary>
    Private Sub btnAuthDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthDev.Click
        Dim retry As Integer

        txbAuthBoxDev.Visible = True
        txbAuthBoxDev.Text = "RUNNING"
        txbAuthBoxDev.BackColor = Color.GreenYellow
        txbAuthBoxDev.Refresh()

        Try
            tmpCmdMessage = "mainauth"
            cmdMessage = "[sb" + tmpCmdMessage + "]"
            retErr = SendData(cmdMessage)
            retry = 0
            If retErr = True Then
                GoTo TimeoutProc
            End If

            ' Same 10000 wait as the cartridge authentication.
            setTimeout = 10000
            retErr = ReceiveData()
            retry += 1
            If retErr = True Then
                GoTo TimeoutProc
            End If

            Dim resultEscStart As String
            Dim resultEscFinish As String
            Dim resultCmd As String
            Dim resultCmdParam As String

            ' Same frame checks as the cartridge reply, using tmpCmdMessage's length to cut out
            ' the echoed name.
            resultEscStart = Mid(rxMessage, 1, 1)
            resultEscFinish = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            resultCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If resultCmd = tmpCmdMessage And resultEscStart = "[" And resultEscFinish = "]" Then
                resultCmdParam = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                If resultCmdParam = "success" Then
                Else
                    GoTo TimeoutProc
                End If
            Else
                GoTo TimeoutProc
            End If

            txbAuthBoxDev.Text = "SUCCESS"
            txbAuthBoxDev.BackColor = Color.Green
        Catch exception As Exception
            GoTo TimeoutProc
        End Try

        GoTo ProcFinish

TimeoutProc:
        txbAuthBoxDev.Text = "Timeout" + Str(retry)
        txbAuthBoxDev.BackColor = Color.Red
ProcFinish:
        txbAuthBoxDev.Refresh()
    End Sub
    ''' <summary>
    ''' Main-device copy of btnToday_Click that fills nudYearDev and nudMonthDev instead.
    ''' </summary>
    Private Sub btnTodayDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodayDev.Click
        Dim currYear As String
        Dim currMonth As String
        currYear = Year(Now)
        nudYearDev.Text = Mid(currYear, 3, 2)
        currMonth = Month(Now)
        If Len(currMonth) < 2 Then
            currMonth = "0" + currMonth
        End If
        nudMonthDev.Text = currMonth
    End Sub

    ''' <summary>
    ''' Only the barcode is refreshed here; the main-device panel has no shot counts. The same
    ''' neither-checked guard applies.
    ''' </summary>
    Private Sub rdbDevProDev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDevProDev.CheckedChanged
        If Not rdbDevProDev.Checked And Not rdbDevLuxDev.Checked Then
            Exit Sub
        End If

        updateBarcodeDev()
    End Sub

    Private Sub rdbDevLuxDev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDevLuxDev.CheckedChanged
        If Not rdbDevProDev.Checked And Not rdbDevLuxDev.Checked Then
            Exit Sub
        End If

        updateBarcodeDev()
    End Sub

    ''' <summary>
    ''' Rebuilds the main-device barcode on every non-empty serial change.
    ''' </summary>
    Private Sub nudSNDev_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSNDev.ValueChanged
        If nudSNDev.Text <> "" Then
            updateBarcodeDev()
        End If
    End Sub

    Private Sub nudSNDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSNDev.Click
        If nudSNDev.Text <> "" Then
            updateBarcodeDev()
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored settings with "[sbrdstconf]" and spreads the comma-separated reply over the
    ''' panel. The fields come in the order factory, date and serial, device code, abroad, agency.
    ''' </summary>
    Private Sub btnRdInfoDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRdInfoDev.Click
        'ReadDevInfo
        Dim rxDevKind As String
        Dim cmdParamFirst As String
        Dim cmdParamSecond As String
        Dim retry As Integer

        ' Blanks every field first, so a failed or partial read never shows stale values. The
        ' blank texts make the change handlers skip their barcode updates.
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
            tmpCmdMessage = "rdstconf"
            cmdMessage = "[sb" + tmpCmdMessage + "]"
            retErr = SendData(cmdMessage)
            retry = 0
            If retErr = True Then
                GoTo TimeoutProc
            End If

            ' The shorter 1500 wait used for the info read and write commands.
            setTimeout = 1500
            retErr = ReceiveData()
            retry += 1
            If retErr = True Then
                GoTo TimeoutProc
            End If

            Dim resultEscStart As String
            Dim resultEscFinish As String
            Dim resultCmd As String

            resultEscStart = Mid(rxMessage, 1, 1)
            resultEscFinish = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            resultCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
            If resultCmd = tmpCmdMessage And resultEscStart = "[" And resultEscFinish = "]" Then
                ' The payload is everything between the first space and "]", for example
                ' "F,0903000042,10,A,B" from "[rdstconf F,0903000042,10,A,B]".
                cmdParamFirst = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                ' A "fail" payload shows FAIL. A payload with a missing comma makes InStr return
                ' 0, gives Mid a negative length, and the exception lands in the same path.
                If cmdParamFirst = "fail" Then
                    GoTo TimeoutProc
                Else
                    txbFactoryDev.Text = Mid(cmdParamFirst, 1, InStr(cmdParamFirst, ",") - 1)
                    ' After each field is consumed, the text is cut to what follows the next
                    ' comma, so every Mid below starts at the field it wants.
                    cmdParamFirst = Mid(cmdParamFirst, InStr(cmdParamFirst, ",") + 1, Len(cmdParamFirst))
                    rxDevKind = Mid(cmdParamFirst, 1, InStr(cmdParamFirst, ",") - 1)

                    ' The date and serial field is 10 characters with a two-digit year, so
                    ' "0903000042" yields year "09", month "03" and serial "000042". A 9-character
                    ' field has a one-digit year, as the write handler produces when the year was
                    ' typed as one digit.
                    If Len(rxDevKind) = 10 Then 'year(2)+month(2)+Serial_Number(6)
                        nudYearDev.Text = Mid(cmdParamFirst, 1, 2)
                        nudMonthDev.Text = Mid(cmdParamFirst, 3, 2)
                        nudSNDev.Text = Mid(cmdParamFirst, 5, 6)
                    ElseIf Len(rxDevKind) = 9 Then 'year(1)+month(2)+Serial_Number(6)
                        nudYearDev.Text = Mid(cmdParamFirst, 1, 1)
                        nudMonthDev.Text = Mid(cmdParamFirst, 2, 2)
                        nudSNDev.Text = Mid(cmdParamFirst, 4, 6)
                    Else
                        GoTo TimeoutProc
                    End If

                    cmdParamFirst = Mid(cmdParamFirst, InStr(cmdParamFirst, ",") + 1, Len(cmdParamFirst))

                    cmdParamSecond = Mid(cmdParamFirst, 1, InStr(cmdParamFirst, ",") - 1)
                    ' Only "10" and "20" select a device; any other code leaves both buttons
                    ' unchecked.
                    If cmdParamSecond = "10" Then 'develop device type
                        rdbDevProDev.Checked = True
                        rdbDevLuxDev.Checked = False
                    ElseIf cmdParamSecond = "20" Then
                        rdbDevProDev.Checked = False
                        rdbDevLuxDev.Checked = True
                    Else
                        rdbDevProDev.Checked = False
                        rdbDevLuxDev.Checked = False
                    End If

                    cmdParamFirst = Mid(cmdParamFirst, InStr(cmdParamFirst, ",") + 1, Len(cmdParamFirst))

                    txbAbroadDev.Text = Mid(cmdParamFirst, 1, InStr(cmdParamFirst, ",") - 1)
                    ' Agency takes everything after the next comma, so it may itself contain
                    ' commas.
                    txbAgencyDev.Text = Mid(cmdParamFirst, InStr(cmdParamFirst, ",") + 1, Len(cmdParamFirst))
                End If
            Else
                GoTo TimeoutProc
            End If

            txbInfoBoxDev.Text = "SUCCESS"
            txbInfoBoxDev.BackColor = Color.Green
        Catch exception As Exception
            GoTo TimeoutProc
        End Try

        GoTo ProcFinish

' Read failures show "FAIL" rather than a timeout count.
TimeoutProc:
        txbInfoBoxDev.Text = "FAIL"
        txbInfoBoxDev.BackColor = Color.Red
ProcFinish:
        ' Runs on both success and failure, so the barcode box always reflects whatever fields
        ' were filled before the exchange ended.
        updateBarcodeDev()
        txbInfoBoxDev.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the panel's settings with a "wrstconf" command in the same field order that
    ''' btnRdInfoDev parses. It only proceeds when every field is filled and a device is chosen.
    ''' </summary>
    Private Sub btnWrInfoDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrInfoDev.Click
        Dim newDeviceKind As String
        Dim newDevInfo As String
        Dim newSNLen As Integer
        Dim iCount As Integer
        Dim newSNText As String
        Dim retry As Integer

        ' An empty factory field is defaulted before the check, so only the other fields can
        ' trigger the missing-information message.
        If txbFactoryDev.Text = "" Then
            txbFactoryDev.Text = "jomt"
        End If

        If txbFactoryDev.Text = "" Or nudSNDev.Text = "" Or (Not rdbDevProDev.Checked And Not rdbDevLuxDev.Checked) Or _
            nudYearDev.Text = "" Or nudMonthDev.Text = "" Or txbAbroadDev.Text = "" Or txbAgencyDev.Text = "" Then
            MsgBox("정보가 부족합니다. 빈칸을 채워주세요.")
            Exit Sub
        End If
        txbInfoBoxDev.Visible = True
        txbInfoBoxDev.Text = "RUNNING"
        txbInfoBoxDev.BackColor = Color.GreenYellow
        txbInfoBoxDev.Refresh()

        Try
            newSNLen = Len(nudSNDev.Text)
            newSNText = nudSNDev.Text
            ' Pads the serial to six digits as updateBarcodeDev does, but without the zero-value
            ' check, so "0" becomes "000000".
            For iCount = newSNLen To 5
                newSNText = "0" + newSNText
            Next iCount 'change to 6 digit SN

            ' Both-checked or none-checked leaves retry at 0 and ends as "Timeout 0" without
            ' sending anything.
            If rdbDevProDev.Checked And Not rdbDevLuxDev.Checked Then
                newDeviceKind = "10"
            ElseIf Not rdbDevProDev.Checked And rdbDevLuxDev.Checked Then
                newDeviceKind = "20"
            Else
                GoTo TimeoutProc
            End If

            ' The month is padded to two digits, but the year is sent as typed. Year "9", month
            ' "3" and serial "42" give "903000042", the 9-character form the read handler accepts.
            If Len(nudMonthDev.Text) = 2 Then
                newDevInfo = nudYearDev.Text + nudMonthDev.Text + newSNText
            ElseIf Len(nudMonthDev.Text) = 1 Then ' check if month smaller 10
                newDevInfo = nudYearDev.Text + "0" + nudMonthDev.Text + newSNText
            Else
                ' A month longer than two characters aborts before sending.
                GoTo TimeoutProc
            End If

            tmpCmdMessage = "wrstconf"

            ' The factory sent is always "jomt", whatever txbFactoryDev holds, followed by the
            ' date and serial, the device code, abroad and agency. For example: "[sbwrstconf
            ' jomt,903000042,10,A,B]".
            cmdMessage = "[sb" + tmpCmdMessage + " jomt," + newDevInfo + "," + newDeviceKind + "," + txbAbroadDev.Text + "," + txbAgencyDev.Text + "]"
            retErr = SendData(cmdMessage)
            retry = 0
            If retErr = True Then
                GoTo TimeoutProc
            End If

            setTimeout = 1500
            retErr = ReceiveData()
            retry += 1
            If retErr = True Then
                GoTo TimeoutProc
            End If

            Dim resultEscStart As String
            Dim resultEscFinish As String
            Dim resultCmd As String
            Dim resultCmdParam As String

            resultEscStart = Mid(rxMessage, 1, 1)
            resultEscFinish = Mid(rxMessage, InStr(rxMessage, "]"), 1)
            resultCmd = Mid(rxMessage, 2, Len(tmpCmdMessage))
            ' Success requires the echoed "wrstconf" and a "success" parameter, checked the same
            ' way as the authentication replies.
            If resultCmd = tmpCmdMessage And resultEscStart = "[" And resultEscFinish = "]" Then
                resultCmdParam = Mid(rxMessage, InStr(rxMessage, " ") + 1, InStr(rxMessage, "]") - InStr(rxMessage, " ") - 1)
                If resultCmdParam = "success" Then
                Else
                    GoTo TimeoutProc
                End If
            Else
                GoTo TimeoutProc
            End If

            txbInfoBoxDev.Text = "SUCCESS"
            txbInfoBoxDev.BackColor = Color.Green
        Catch exception As Exception
            GoTo TimeoutProc
        End Try

        GoTo ProcFinish

TimeoutProc:
        txbInfoBoxDev.Text = "Timeout" + Str(retry)
        txbInfoBoxDev.BackColor = Color.Red
ProcFinish:
        txbInfoBoxDev.Refresh()
    End Sub


    ''' <summary>
    ''' Rebuilds the main-device barcode when a non-empty year changes. The clearing done by the
    ''' read handler is ignored here.
    ''' </summary>
    Private Sub nudYearDev_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudYearDev.ValueChanged
        If nudYearDev.Text <> "" Then
            updateBarcodeDev()
        End If
    End Sub

    Private Sub nudYearDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudYearDev.Click
        If nudYearDev.Text <> "" Then
            updateBarcodeDev()
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the main-device month field.
    ''' </summary>
    Private Sub nudMonthDev_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMonthDev.ValueChanged
        If nudMonthDev.Text <> "" Then
            updateBarcodeDev()
        End If
    End Sub

    Private Sub nudMonthDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMonthDev.Click
        If nudMonthDev.Text <> "" Then
            updateBarcodeDev()
        End If
    End Sub

    ''' <summary>
    ''' The cartridge year and month handlers below follow the same non-empty rule but call
    ''' updateBarcode.
    ''' </summary>
    Private Sub nudYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudYear.ValueChanged
        If nudYear.Text <> "" Then
            updateBarcode()
        End If
    End Sub

    Private Sub nudYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudYear.Click
        If nudYear.Text <> "" Then
            updateBarcode()
        End If
    End Sub

    Private Sub nudMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMonth.ValueChanged
        If nudMonth.Text <> "" Then
            updateBarcode()
        End If
    End Sub

    Private Sub nudMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMonth.Click
        If nudMonth.Text <> "" Then
            updateBarcode()
        End If
    End Sub

#End Region

End Class
