' Drives one test-jig form: it reads a scanned cartridge serial, loads its stored values,
' exchanges a cartinfo frame with the device, and keeps the setup panel's edit colours in step
' with what has been saved. A barcode scan enters through txbPV_SN_TextChanged, which arms
' InputTimer through SetInputCnt; when the countdown runs out in auto mode the timer calls
' btnRunIQC_Click. RunProcess branches on DevNum and uses LoadDB to fill the PV fields from
' RegTD_VALUE before the measuring routine runs. currentSN, RegMeasure, CartType and InputCnt are
' shared across these paths. LoadDB and SetInfo return True to signal failure and False on
' success.
Imports MySql.Data.MySqlClient

Partial Public Class frmTD_JIG
    Inherits Form

    Function SetInfo() As Boolean
        Dim retRecv As String
        ' The Integer 0 is implicitly converted, so this holds "0" and is sent as the $tmp_value
        ' field of the frame.
        Dim TmpValue As String = 0
        ' Each branch assigns Integer literals to these Strings, so they hold decimal text such as
        ' "30000" when concatenated into the frame.
        Dim motorOnTime, replyTimeout As String
        ' The body branch is taken when the serial starts with "DITH" or "J2", for example
        ' "DITH12345". Mid on text shorter than the slice returns what it can, so empty text goes
        ' to the Else branch.
        If Mid(txbPV_SN.Text, 1, 4) = "DITH" Or Mid(txbPV_SN.Text, 1, 2) = "J2" Then
            If rdb20mm.Checked = True Then
                If txbGradePD1.Text = "PRO" Then
                    CartType = CART_TYPE.PRO_BODY
                    ' motorOnTime goes into the motorontime slot and replyTimeout into the timeout
                    ' slot of the frame. Every branch sets the two to the same number.
                    motorOnTime = 30000
                    replyTimeout = 30000
                Else
                    CartType = CART_TYPE.LUX_BODY
                    motorOnTime = 20000
                    replyTimeout = 20000
                End If

            Else
                If txbGradePD1.Text = "PRO" Then
                    CartType = CART_TYPE.ALPHA_BODY
                    motorOnTime = 50000
                    replyTimeout = 50000
                Else
                    ' A non-PRO grade without rdb20mm has no body cartridge type, so nothing is
                    ' sent and failure is returned with CartType left as it was.
                    Return True
                End If
            End If
        Else
            If rdb20mm.Checked = True Then
                If txbGradePD1.Text = "PRO" Then
                    CartType = CART_TYPE.PRO_FACE
                    motorOnTime = 6000
                    replyTimeout = 6000
                Else
                    CartType = CART_TYPE.PRO_EYE
                    motorOnTime = 60000
                    replyTimeout = 60000
                End If
            Else
                If txbGradePD1.Text = "PRO" Then
                    CartType = CART_TYPE.ALPHA_FACE
                    motorOnTime = 20000
                    replyTimeout = 20000
                Else
                    CartType = CART_TYPE.ALPHA_EYE
                    motorOnTime = 90000
                    replyTimeout = 90000
                End If
            End If
        End If
        ' Every branch that reaches this line has already assigned CartType, so SetCartModelType
        ' sees the value chosen above.
        SetCartModelType()
        '[cartinfo scan_data,cart_type,freq,$tmp_value,  motorontime,  timeout]
        tmpCmdMessage = "cartinfo"
        ' With serial "DITH00001" and frequency "4500" on the PRO 20mm body branch, this builds
        ' "[cartinfo DITH00001,<CART_TYPE.PRO_BODY as a number>,4500,0,30000,30000]" followed by
        ' CR LF. The & operator writes the enum as its numeric value.
        cmdMessage = "[" & tmpCmdMessage & " " & txbPV_SN.Text & "," &
            CartType & "," &
            txbPV_Freq.Text & "," &
            TmpValue & "," &
            motorOnTime & "," &
            replyTimeout & "]" & vbCrLf

        ' The reply is read right after sending, within the 5000 passed to PollingReceiveData
        ' below.
        SendData(cmdMessage)

        ' A reply that is empty or has no comma makes InStr return 0, and this function returns
        ' True.
        retRecv = PollingReceiveData(5000)
        If InStr(1, retRecv, ",") = 0 Then Return True

        ' Step 2. Check Scan_Data
        If UCase(Mid(retRecv, 1, InStr(1, retRecv, ",") - 1)) <> txbPV_SN.Text Then
            ' Only the reply's first field is uppercased, so it must match the text box exactly,
            ' including case. The serial echo therefore has to be the first field of the reply.
            Return True
        Else
            ' The cart type is read at fixed positions 12 or 11, so the check still lines up when
            ' the echoed serial is one character shorter. A 9-character serial plus its comma ends
            ' at position 10, which puts the field at 11.
            If Not (Mid(retRecv, 12, 2) = CStr(CartType) Or Mid(retRecv, 11, 2) = CStr(CartType)) Then
                Return True
            Else
                ' Step 3. Check Freq
                If Mid(retRecv, 17, 4) = txbPV_Freq.Text Or Mid(retRecv, 16, 4) = txbPV_Freq.Text Then
                    ' False is returned only when the serial, the cart type and the frequency all
                    ' match. The frequency is taken at position 17 or 16, one apart like the type
                    ' check.
                    Return False
                Else
                    Return True
                End If
            End If
        End If

    End Function
    Private Sub txbPV_SN_TextChanged(sender As Object, e As EventArgs) Handles txbPV_SN.TextChanged

        ' Serial entry is handled only for DevNum 1, 2 and 4. DevNum 3 only moves focus, and any
        ' other value does nothing.
        If DevNum = 1 Or DevNum = 2 Or DevNum = 4 Then
            ' InputCnt is 0 only when no scan is being counted down, so this block runs on the
            ' first character of a new scan.
            If InputCnt = 0 And chbUseBarcode.Checked = True Then
                Dim tbValue As String = txbPV_SN.Text

                ' A new scan is typed onto the old serial, so only the newest character is kept.
                ' For example, "DITH0001" followed by "D" becomes "D". Clear and AppendText raise
                ' TextChanged again while InputCnt is still 0, so the nested call also reaches
                ' SetInputCnt. After that, later keystrokes skip this block while InputCnt stays
                ' nonzero.
                If Len(tbValue) > 1 Then
                    tbValue = Mid(tbValue, Len(tbValue), 1)
                    txbPV_SN.Clear()
                    txbPV_SN.AppendText(tbValue)
                End If
                SetInputCnt()

            End If
        ElseIf DevNum = 3 Then
            ' In auto mode, focus moves to the command window so the next scan does not land in
            ' the serial box.
            If chbAutoMeasure.Checked = True Then
                txbCmdWindowP2.Focus()
            Else
                txbPV_SN.Focus()
            End If

        Else

        End If

    End Sub
    ''' <summary>
    ''' Starts the countdown that InputTimer_Tick decrements. The scan must be complete before the
    ''' countdown reaches zero, because the run then starts from whatever the box holds.
    ''' </summary>
    Sub SetInputCnt()
        InputCnt = InputCntVal
        InputTimer.Enabled = True

    End Sub
    ''' <summary>
    ''' Fills the PV fields for currentSN. It returns True when the record cannot be loaded and
    ''' False when the fields hold database values.
    ''' </summary>
    Function LoadDB() As Boolean
        Try
            ' RegMeasure is reset first so that no values from an earlier cartridge survive into
            ' this measurement.
            Call ResetRegMeasure()

            RegMeasure.MeasurePV_SN = currentSN

            ' LoadRegTD returning True is treated as a failed load. Every field is then set to red
            ' "N/A" so no stale values are shown.
            If LoadRegTD(RegMeasure.MeasurePV_SN) = True Then
                txbPV_Date.Text = "N/A"
                txbPV_Date.ForeColor = Color.Red

                txbPV_Freq.Text = "N/A"
                txbPV_Freq.ForeColor = Color.Red

                txbPV_Z.Text = "N/A"
                txbPV_Z.ForeColor = Color.Red

                txbPV_C.Text = "N/A"
                txbPV_C.ForeColor = Color.Red

                txbPV_R.Text = "N/A"
                txbPV_R.ForeColor = Color.Red

                cmdDisplay("T/D(SN:" & currentSN & ") Database loading failed.")

                ' Refresh repaints at once instead of waiting for the message loop, so the result
                ' is visible while the caller carries on.
                txbPV_Date.Refresh()
                txbPV_Freq.Refresh()
                txbPV_Z.Refresh()
                txbPV_C.Refresh()
                txbPV_R.Refresh()

                Return True
            Else
                ' On success the fields take RegTD_VALUE, which LoadRegTD has filled, and black
                ' text replaces any red left by an earlier failure.
                txbPV_Date.Text = RegTD_VALUE.PV_Date
                txbPV_Date.ForeColor = Color.Black

                txbPV_Freq.Text = RegTD_VALUE.PV_Frequency
                txbPV_Freq.ForeColor = Color.Black

                txbPV_Z.Text = RegTD_VALUE.PV_Impedance
                txbPV_Z.ForeColor = Color.Black

                txbPV_C.Text = RegTD_VALUE.PV_Capacitance
                txbPV_C.ForeColor = Color.Black

                txbPV_R.Text = RegTD_VALUE.PV_Resistance
                txbPV_R.ForeColor = Color.Black

                cmdDisplay("T/D(SN:" & RegTD_VALUE.PV_SN & ") DB loading succeeded.")

                txbPV_Date.Refresh()
                txbPV_Freq.Refresh()
                txbPV_Z.Refresh()
                txbPV_C.Refresh()
                txbPV_R.Refresh()


                Return False
            End If

        Catch ex As Exception
            ' An exception returns True like a failed load, but without the "N/A" markers or the
            ' status message.
            Return True
        End Try

    End Function
    Sub LoadGrade()
        ' Runs only for serials starting with "DIT" whose length equals InputCntVal or 9. Other
        ' text leaves the grade fields untouched.
        If (Len(txbPV_SN.Text) = InputCntVal Or Len(txbPV_SN.Text) = 9) And Mid(txbPV_SN.Text, 1, 3) = "DIT" Then
            ' Init value
            txbGradeP2.Clear()

            txbCapacitorP2.Clear()

            ' Select value from sql

            cmd = "select TestStep,QC_Grade,QC_Capacitor,QC_Current from jomtCartridgeTbl where PV_SN = '" & MySqlHelper.EscapeString(txbPV_SN.Text) & "';"

            ' A nonzero return means a row was found. sqlDataQuery then holds the columns in the
            ' order of the select: TestStep, QC_Grade, QC_Capacitor and QC_Current.
            If DBQueryReader(cmd) <> 0 Then
                ' TestStep is the number before the first space. "3 PD1" gives Mid(...,1,2) = "3
                ' ", and Val gives 3. Without a space InStr returns 0, the slice is empty, and Val
                ' gives 0.
                TestStep = Val(Mid(sqlDataQuery(0), 1, InStr(sqlDataQuery(0), " ")))

                txbGradeP2.Text = sqlDataQuery(1)
                txbCapacitorP2.Text = sqlDataQuery(2)
                QC_Current = Val(sqlDataQuery(3))
            Else
                ' With no row found, TestStep and QC_Current keep their previous values and only
                ' the two text boxes show "N/A".
                txbGradeP2.Text = "N/A"
                txbCapacitorP2.Text = "N/A"

            End If
            txbGradeP2.Refresh()
            txbCapacitorP2.Refresh()

        Else
        End If
    End Sub

    '--------------------------------------------------------------------------------------------------------
    '        Setup windows
    '--------------------------------------------------------------------------------------------------------

    Sub runSetupWindow()
        ' The setup panel opens only when EnableSetup is True. Otherwise a permission message is
        ' shown, and frmLogin is hidden in both cases.
        If EnableSetup = True Then
            loadSetupWindows()
        Else
            MsgBox("권한이 있는지 확인하세요.")
        End If
        frmLogin.Hide()
    End Sub

    Private Sub btnSetup_Click(sender As Object, e As EventArgs) Handles btnSetup.Click
        ' ShowDialog blocks this handler until the login form is hidden or closed.
        frmLogin.ShowDialog()

    End Sub

    Private Sub btnSetupExit_Click(sender As Object, e As EventArgs) Handles btnSetupExit.Click
        ' Here True from ParametarLoad lets the form reconnect. This is the opposite sense from
        ' LoadDB and SetInfo. If it fails, End stops the whole application.
        If ParametarLoad() = True Then
            ' initDevice runs before OpenSerial, so the device settings are in place before the
            ' port is opened. The panel is then hidden and the form shrinks back to its run size.
            initDevice()
            OpenSerial()
            gpbSetupWindow.Visible = False
            DefaultTextColor()
            btnSetup.Enabled = True
            Me.Size = New Size(1040, 784)
        Else
            End

        End If
    End Sub
    Private Sub btnSetupSave_Click(sender As Object, e As EventArgs) Handles btnSetupSave.Click
        Dim msgResponse As Integer

        ' MsgBox returns a MsgBoxResult, and only the Yes answer leads to a save.
        msgResponse = MsgBox("설정을 저장하시겠습니까?", MsgBoxStyle.Question + vbYesNo + vbCritical, "WELNODEX Configuation")

        If msgResponse = vbYes Then
            ' The five matching values are kept as strings so that Distinct can compare them.
            Dim lstNudmatVlu As New List(Of String)
            lstNudmatVlu.Add(nudmat_1.Value)
            lstNudmatVlu.Add(nudmat_2.Value)
            lstNudmatVlu.Add(nudmat_3.Value)
            lstNudmatVlu.Add(nudmat_4.Value)
            lstNudmatVlu.Add(nudmat_5.Value)

            ' A duplicate aborts before anything is written. For example, 1,2,2,4,5 has 4 distinct
            ' values against a count of 5.
            If lstNudmatVlu.Count <> Enumerable.Count(Enumerable.Distinct(lstNudmatVlu)) Then
                MsgBox("C값 매칭 데이터 중 중복값이 존재합니다.", vbExclamation)
                Exit Sub
            End If

            ' After Save_ini and PrintSaveData, DefaultTextColor turns the red markers black,
            ' showing the panel now matches what was saved.
            Save_ini(False)
            PrintSaveData()
            DefaultTextColor()
        End If

    End Sub
    Private Sub txbMeasureDelay_TextChanged(sender As Object, e As EventArgs) Handles txbMeasureDelay.TextChanged
        ' Red marks a setting edited since the last save, load or exit. DefaultTextColor is the
        ' only place in this form that sets it back to black.
        txbMeasureDelay.ForeColor = Color.Red
    End Sub
    Private Sub txbTimeout_TextChanged(sender As Object, e As EventArgs) Handles txbTimeout.TextChanged
        txbTimeout.ForeColor = Color.Red
    End Sub
    Private Sub txbOntime_TextChanged(sender As Object, e As EventArgs) Handles txbOntime.TextChanged
        txbOntime.ForeColor = Color.Red
    End Sub
    Private Sub txbHSCALE_TextChanged(sender As Object, e As EventArgs) Handles txbHSCALE.TextChanged
        txbHSCALE.ForeColor = Color.Red
    End Sub
    Private Sub txbHPOS_TextChanged(sender As Object, e As EventArgs) Handles txbHPOS.TextChanged
        txbHPOS.ForeColor = Color.Red
    End Sub
    Private Sub txbVSCALE_TextChanged(sender As Object, e As EventArgs) Handles txbVSCALE.TextChanged
        txbVSCALE.ForeColor = Color.Red
    End Sub
    Private Sub txbVPOS_TextChanged(sender As Object, e As EventArgs) Handles txbVPOS.TextChanged
        txbVPOS.ForeColor = Color.Red
    End Sub
    Private Sub txbProMax_TextChanged(sender As Object, e As EventArgs) Handles txbProMax.TextChanged
        txbProMax.ForeColor = Color.Red
    End Sub
    Private Sub txbProTyp_TextChanged(sender As Object, e As EventArgs) Handles txbProTyp.TextChanged
        txbProTyp.ForeColor = Color.Red
    End Sub
    Private Sub txbProMin_TextChanged(sender As Object, e As EventArgs) Handles txbProMin.TextChanged
        txbProMin.ForeColor = Color.Red
    End Sub
    Private Sub txbLuxMax_TextChanged(sender As Object, e As EventArgs) Handles txbLuxMax.TextChanged
        txbLuxMax.ForeColor = Color.Red
    End Sub
    Private Sub txbLuxTyp_TextChanged(sender As Object, e As EventArgs) Handles txbLuxTyp.TextChanged
        txbLuxTyp.ForeColor = Color.Red
    End Sub
    Private Sub txbLuxMin_TextChanged(sender As Object, e As EventArgs) Handles txbLuxMin.TextChanged
        txbLuxMin.ForeColor = Color.Red
    End Sub
    Private Sub txbEyeMax_TextChanged(sender As Object, e As EventArgs) Handles txbEyeMax.TextChanged
        txbEyeMax.ForeColor = Color.Red
    End Sub
    Private Sub txbEyeTyp_TextChanged(sender As Object, e As EventArgs) Handles txbEyeTyp.TextChanged
        txbEyeTyp.ForeColor = Color.Red
    End Sub
    Private Sub txbEyeMin_TextChanged(sender As Object, e As EventArgs) Handles txbEyeMin.TextChanged
        txbEyeMin.ForeColor = Color.Red
    End Sub
    Private Sub txbRelay1_TextChanged(sender As Object, e As EventArgs) Handles txbRelay1.TextChanged
        txbRelay1.ForeColor = Color.Red
    End Sub
    Private Sub txbRelay2_TextChanged(sender As Object, e As EventArgs) Handles txbRelay2.TextChanged
        txbRelay2.ForeColor = Color.Red
    End Sub
    Private Sub txbRelay3_TextChanged(sender As Object, e As EventArgs) Handles txbRelay3.TextChanged
        txbRelay3.ForeColor = Color.Red
    End Sub
    Private Sub txbRelay4_TextChanged(sender As Object, e As EventArgs) Handles txbRelay4.TextChanged
        txbRelay4.ForeColor = Color.Red
    End Sub
    Private Sub txbRelay5_TextChanged(sender As Object, e As EventArgs) Handles txbRelay5.TextChanged
        txbRelay5.ForeColor = Color.Red
    End Sub
    Private Sub txbRelay6_TextChanged(sender As Object, e As EventArgs) Handles txbRelay6.TextChanged
        txbRelay6.ForeColor = Color.Red
    End Sub
    Private Sub txbRelay7_TextChanged(sender As Object, e As EventArgs) Handles txbRelay7.TextChanged
        txbRelay7.ForeColor = Color.Red
    End Sub
    Private Sub txbRelay8_TextChanged(sender As Object, e As EventArgs) Handles txbRelay8.TextChanged
        txbRelay8.ForeColor = Color.Red
    End Sub
    Private Sub txbRelay9_TextChanged(sender As Object, e As EventArgs) Handles txbRelay9.TextChanged
        txbRelay9.ForeColor = Color.Red
    End Sub
    Private Sub txbRelay10_TextChanged(sender As Object, e As EventArgs) Handles txbRelay10.TextChanged
        txbRelay10.ForeColor = Color.Red
    End Sub
    Private Sub txbScopeID_TextChanged(sender As Object, e As EventArgs) Handles txbScopeID.TextChanged
        txbScopeID.ForeColor = Color.Red
    End Sub
    Private Sub rdbIQC_CheckedChanged(sender As Object, e As EventArgs) Handles rdbIQC.CheckedChanged
        ' Each radio handler colours its group without checking Checked, so it also runs when its
        ' button is being unchecked.
        rdbIQC.ForeColor = Color.Red
        rdbProduct1.ForeColor = Color.Black
        rdbProduct2.ForeColor = Color.Black
        rdbProduct3.ForeColor = Color.Black
    End Sub
    Private Sub rdbProduct1_CheckedChanged(sender As Object, e As EventArgs) Handles rdbProduct1.CheckedChanged
        rdbIQC.ForeColor = Color.Black
        rdbProduct1.ForeColor = Color.Red
        rdbProduct2.ForeColor = Color.Black
        rdbProduct3.ForeColor = Color.Black
    End Sub
    Private Sub rdbProduct2_CheckedChanged(sender As Object, e As EventArgs) Handles rdbProduct2.CheckedChanged
        rdbIQC.ForeColor = Color.Black
        rdbProduct1.ForeColor = Color.Black
        rdbProduct2.ForeColor = Color.Red
        rdbProduct3.ForeColor = Color.Black
    End Sub
    Private Sub rdbProduct3_CheckedChanged(sender As Object, e As EventArgs) Handles rdbProduct3.CheckedChanged
        rdbIQC.ForeColor = Color.Black
        rdbProduct1.ForeColor = Color.Black
        rdbProduct2.ForeColor = Color.Black
        rdbProduct3.ForeColor = Color.Red
    End Sub
    Private Sub rdbAvg_CheckedChanged(sender As Object, e As EventArgs) Handles rdbAvg.CheckedChanged
        rdbAvg.ForeColor = Color.Red
        rdbMax.ForeColor = Color.Black
        rdbTop.ForeColor = Color.Black
    End Sub
    Private Sub rdbMax_CheckedChanged(sender As Object, e As EventArgs) Handles rdbMax.CheckedChanged
        rdbAvg.ForeColor = Color.Black
        rdbMax.ForeColor = Color.Red
        rdbTop.ForeColor = Color.Black
    End Sub
    Private Sub rdbTop_CheckedChanged(sender As Object, e As EventArgs) Handles rdbTop.CheckedChanged
        rdbAvg.ForeColor = Color.Black
        rdbMax.ForeColor = Color.Black
        rdbTop.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Clears every edit marker on the setup panel. It also resets controls that have no
    ''' red-marking handler in this form, such as txbErrorFactor and txbMotorOnTime.
    ''' </summary>
    Private Sub DefaultTextColor()
        rdbIQC.ForeColor = Color.Black
        rdbProduct1.ForeColor = Color.Black
        rdbProduct2.ForeColor = Color.Black
        rdbProduct3.ForeColor = Color.Black
        txbMeasureDelay.ForeColor = Color.Black
        txbTimeout.ForeColor = Color.Black
        txbOntime.ForeColor = Color.Black
        txbHSCALE.ForeColor = Color.Black
        txbHPOS.ForeColor = Color.Black
        txbVSCALE.ForeColor = Color.Black
        txbVPOS.ForeColor = Color.Black
        txbProMax.ForeColor = Color.Black
        txbProTyp.ForeColor = Color.Black
        txbProMin.ForeColor = Color.Black
        txbLuxMax.ForeColor = Color.Black
        txbLuxTyp.ForeColor = Color.Black
        txbLuxMin.ForeColor = Color.Black
        txbEyeMax.ForeColor = Color.Black
        txbEyeTyp.ForeColor = Color.Black
        txbEyeMin.ForeColor = Color.Black
        txbRelay1.ForeColor = Color.Black
        txbRelay2.ForeColor = Color.Black
        txbRelay3.ForeColor = Color.Black
        txbRelay4.ForeColor = Color.Black
        txbRelay5.ForeColor = Color.Black
        txbRelay6.ForeColor = Color.Black
        txbRelay7.ForeColor = Color.Black
        txbRelay8.ForeColor = Color.Black
        txbRelay9.ForeColor = Color.Black
        txbRelay10.ForeColor = Color.Black
        txbScopeID.ForeColor = Color.Black
        rdbAvg.ForeColor = Color.Black
        rdbMax.ForeColor = Color.Black
        rdbTop.ForeColor = Color.Black
        rdbDev1.ForeColor = Color.Black
        rdbDev2.ForeColor = Color.Black
        rdbDev3.ForeColor = Color.Black
        txbErrorFactor.ForeColor = Color.Black
        txbOffsetValue.ForeColor = Color.Black
        txbWaitDelay.ForeColor = Color.Black
        txbStartWaitDelay.ForeColor = Color.Black
        txbValueError.ForeColor = Color.Black
        txbMotorOnTime.ForeColor = Color.Black
    End Sub
    Private Sub rdbDev1_CheckedChanged(sender As Object, e As EventArgs) Handles rdbDev1.CheckedChanged
        ' Each Dev button writes its own fixed instrument ID, and that change fires
        ' txbScopeID_TextChanged, which marks the ID red until it is saved.
        txbScopeID.Text = "0x1797::CN56526457"
        rdbDev1.ForeColor = Color.Red
        rdbDev2.ForeColor = Color.Black
        rdbDev3.ForeColor = Color.Black
    End Sub
    Private Sub rdbDev2_CheckedChanged(sender As Object, e As EventArgs) Handles rdbDev2.CheckedChanged
        txbScopeID.Text = "0x178B::CN59280175"
        rdbDev1.ForeColor = Color.Black
        rdbDev2.ForeColor = Color.Red
        rdbDev3.ForeColor = Color.Black
    End Sub
    Private Sub rdbDev3_CheckedChanged(sender As Object, e As EventArgs) Handles rdbDev3.CheckedChanged
        txbScopeID.Text = "0x178B::CN59280334"
        rdbDev1.ForeColor = Color.Black
        rdbDev2.ForeColor = Color.Black
        rdbDev3.ForeColor = Color.Red
    End Sub
    Private Sub btnSetupLoad_Click(sender As Object, e As EventArgs) Handles btnSetupLoad.Click
        ' Print_Read_ini runs before Read_ini. Read_ini refills the panel from the stored
        ' settings.
        Call Print_Read_ini()
        Call Read_ini()
    End Sub

    ' =======================================================================
    '               Run Function
    ' =======================================================================

    Private Sub RunProcess()
        ' Entry point for a measurement request. It picks the path by DevNum and shows any
        ' exception in a message box, so no error escapes to the caller.
        showCmdWindow()
        Try
            If DevNum = 1 Then ' jig1
                ' Auto mode without CalModeOn makes each scan either a serial or a start command.
                ' In any other case RunProcessIQC runs on the existing currentSN.
                If chbAutoMeasure.Checked = True And CalModeOn = False Then ' auto run
                    If ckbPlay.Checked = True Then     ' 스캔버튼 활성화 체크
                        ' A "[START]" scan runs the measurement only if a serial was loaded
                        ' earlier. Otherwise it stops with a message.
                        If currentSN.ToUpper = "[START]" Then
                            If RegMeasure.MeasurePV_SN = Nothing Then
                                MsgBox("측정하려는 TD의 데이터가 존재하지 않습니다. TD 시리얼 번호를 스캔하여 주십시오", vbExclamation, "WELNODEX_TD_IQC_JIG")
                                Exit Sub
                            Else
                                txbRun.Text = "측정중"
                                txbRun.BackColor = Color.Khaki
                            End If
                        Else
                            ' A serial scan while ckbPlay is checked only loads and shows the
                            ' record, then exits. A later "[START]" scan performs the measurement.
                            SetDefaultText()

                            ' Set TD Select
                            If Mid(txbPV_SN.Text, 1, 1).ToLower = "i" Or Mid(txbPV_SN.Text, 1, 1).ToLower = "h" Or Mid(txbPV_SN.Text, 1, 1).ToLower = "s" Then
                                currentSN = "DIT" & txbPV_SN.Text
                            Else
                                currentSN = txbPV_SN.Text
                            End If

                            ' A failed load clears RegMeasure.MeasurePV_SN, so a following
                            ' "[START]" scan is refused until a valid serial is loaded.
                            If LoadDB() = True Then
                                RegMeasure.MeasurePV_SN = Nothing
                                txbRun.Text = "TD 정보 에러"
                                txbRun.BackColor = Color.Red
                                btnRunIQC.Enabled = False

                                txbPV_SN.Focus()
                            Else
                                txbRun.Text = "TD 정보 확인"
                                txbRun.BackColor = Color.Green
                                btnRunIQC.Enabled = True
                                txbPV_SN.Focus()
                            End If
                            Exit Sub
                        End If
                    Else
                        SetDefaultText()
                        ' Set TD Select
                        If Mid(txbPV_SN.Text, 1, 1).ToLower = "i" Then
                            ' Here only a leading "i" is mapped, and it is replaced rather than
                            ' kept, so "i1234" becomes "DIT1234". Mid clamps the length to the
                            ' characters left.
                            currentSN = "DIT" & Mid(txbPV_SN.Text, 2, txbPV_SN.Text.Length)
                        Else
                            currentSN = txbPV_SN.Text
                        End If

                        ' When ckbPlay is unchecked, a successful load falls through and measures
                        ' at once. A failed load exits with no status change.
                        If LoadDB() = True Then
                            RegMeasure.MeasurePV_SN = Nothing

                            txbPV_SN.Focus()
                            Exit Sub
                        End If
                    End If
                End If
                ' Reached after a successful load in auto mode, or directly when auto mode is off
                ' or CalModeOn is set. In the latter case it uses the existing currentSN.
                RunProcessIQC()

            ElseIf DevNum = 2 Then ' jig2

                ' The PD1 state is reset to STANDBY before the run. The serial is used exactly as
                ' typed, with no prefix mapping.
                PD1_STATUS = PD1_ENUM.STANDBY

                ' Set TD Select

                currentSN = txbPV_SN.Text
                Call SetDefaultText()
                RunProcessPD1()
            ElseIf DevNum = 3 Then ' jig3

            ElseIf DevNum = 4 Then
                ' jig4
                If chbAutoMeasure.Checked = True Then
                    ' The LoadDB result is not checked here, so RunCartInfoReadPD3 runs even when
                    ' the load failed.
                    LoadDB()
                    RunCartInfoReadPD3()
                End If
                ' RunProcessPD3 runs whether or not auto mode is on. Afterwards the dot-measure
                ' panel is opened for registering the result.
                Call RunProcessPD3()

                gpbProductDotMeasure.Visible = True
                Me.Text = Title_Text + " (도트 검사 공정 결과 작성)"
                btnRunPD3.Text = "등록"
                btnRunPD3.Enabled = True

            End If

        Catch ex As Exception
            ' Every exception is shown here.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Counts InputCnt down once per tick. With InputCntVal at 3, the ticks go 3→2, 2→1 and 1→0,
    ''' and the fourth tick stops the timer and acts on the scan.
    ''' </summary>
    Private Sub InputTimer_Tick(sender As Object, e As EventArgs) Handles InputTimer.Tick
        If InputCnt <> 0 Then
            InputCnt -= 1
        Else
            InputTimer.Enabled = False

            ' In auto mode the finished scan starts a run through btnRunIQC_Click with the box
            ' text as currentSN. In manual mode focus moves to btnRunPD1 so the operator can start
            ' it.
            If chbAutoMeasure.Checked = True Then
                PD1_STATUS = PD1_ENUM.STANDBY
                currentSN = Nothing
                currentSN = txbPV_SN.Text

                Call btnRunIQC_Click(sender, e)
            Else
                btnRunPD1.Focus()
                btnRunPD1.Refresh()
            End If

        End If

    End Sub

End Class
