' Drives the run controls and live displays of a test jig form that serves four stations, with
' DevNum (1 to 4) choosing the station's branch. The auto-measure and barcode check boxes enable
' or disable the run buttons, rearrange station controls and move focus to the serial number box.
' The run buttons call RunProcess, RunProcessPD2 or LoadDB, and btnRunIQC can also start a
' background print thread. A timer reads cmdSerialPort one line at a time: for stations 2 and 3 a
' line starts a measurement, and for station 4 it switches radio buttons. Counter text boxes keep
' their previous values in PreCnt_IQC and colour themselves by the direction of each change, and
' SetDefaultText clears those colours and fills RelayTxb.
Imports System.Threading

Partial Public Class frmTD_JIG
    Inherits Form

    ''' <summary>
    ''' Reconfigures the active station's controls each time auto-measure is toggled. DevNum picks
    ''' the branch, and a value outside 1 to 4 changes nothing except the focus step at the end. For
    ''' most stations, checking auto-measure disables the manual run button and unchecking it
    ''' re-enables it; for stations 2 and 3, the serial timer below starts runs while auto-measure
    ''' is checked.
    ''' </summary>
    Private Sub chbAutoMeasure_CheckedChanged(sender As Object, e As EventArgs) Handles chbAutoMeasure.CheckedChanged
        Select Case DevNum
            Case 1
                If chbAutoMeasure.Checked Then
                    btnRunIQC.Enabled = False
                    btnRunIQC.Refresh()
                    btnCal.Visible = True
                    btnCal.Enabled = True
                    btnRunIQCDB.Visible = False
                    btnRunIQCDB.Refresh()
                    ' If the barcode box was off, forcing it on raises
                    ' chbUseBarcode_CheckedChanged. Auto-measure is already checked at this point,
                    ' so that handler disables btnRunIQC and btnRunPD3 and focuses txbPV_SN.
                    chbUseBarcode.Checked = True
                    chbUseBarcode.Refresh()
                    txbPV_SN.BackColor = Color.White
                    txbPV_SN.Refresh()
                    ' In auto mode the frequency box shows "N/A" on white; unchecking returns it
                    ' to an empty light-yellow box.
                    txbPV_Freq.Text = "N/A"
                    txbPV_Freq.BackColor = Color.White
                    txbPV_Freq.Refresh()
                Else
                    btnRunIQC.Visible = True
                    btnRunIQC.Enabled = True
                    btnRunIQC.Refresh()
                    btnRunIQCDB.Visible = True
                    btnRunIQCDB.Enabled = True
                    btnCal.Visible = False
                    btnCal.Enabled = False
                    btnRunIQCDB.Refresh()
                    txbPV_SN.BackColor = Color.LightYellow
                    txbPV_SN.Refresh()
                    txbPV_Freq.Text = ""
                    txbPV_Freq.BackColor = Color.LightYellow
                    txbPV_Freq.Refresh()
                End If
            Case 2
                If chbAutoMeasure.Checked Then
                    ' Station 2 disables its run button in auto mode only when barcode input is
                    ' also on; with barcode off, the button keeps whatever state it had.
                    If chbUseBarcode.Checked = True Then
                        btnRunPD1.Enabled = False
                    End If
                Else
                    btnRunPD1.Enabled = True
                End If
            Case 3
                If chbAutoMeasure.Checked = True Then
                    btnRunPD2.Enabled = False
                    ' DispToggle follows the check box for station 3, and the serial box shows the
                    ' waiting text while auto mode is on.
                    DispToggle = True
                    txbPV_SN.Text = "대기중"
                    txbPV_SN.Refresh()
                Else
                    btnRunPD2.Enabled = True
                    txbPV_SN.BackColor = Control.DefaultBackColor
                    DispToggle = False
                End If
            Case 4
                If chbAutoMeasure.Checked Then
                    ' Auto mode enlarges the grade and capacitor pairs, stacks them vertically and
                    ' hides the capacitor selection controls; the unchecked branch puts them back
                    ' side by side with the selection panel shown. Location is given a Size here,
                    ' which is converted to a Point with the same X and Y.
                    lblGradePD3.Location = New Size(202, 35)
                    lblGradePD3.Size = New Size(147, 77)
                    lblGradePD3.Text = "등급"
                    lblGradePD3.Refresh()
                    txbGradePD3.Location = New Size(406, 25)
                    txbGradePD3.Size = New Size(384, 95)
                    txbGradePD3.Refresh()
                    lblCapacitorPD3.Location = New Size(202, 145)
                    lblCapacitorPD3.Size = New Size(148, 77)
                    lblCapacitorPD3.Refresh()
                    txbCapacitorPD3.Location = New Size(406, 135)
                    txbCapacitorPD3.Size = New Size(384, 95)
                    txbCapacitorPD3.Refresh()
                    lblCapSelectPD3.Visible = False
                    pnlCapSelectPD3.Visible = False

                    txbGradePD3.Text = "대기"
                    txbGradePD3.Refresh()
                    txbCapacitorPD3.Text = "대기"
                    txbCapacitorPD3.Refresh()
                    txbPV_Freq.Text = "N/A"
                    txbPV_Freq.BackColor = Color.White
                    txbPV_Freq.Refresh()

                    ' The run button stays usable only when barcode input is off, the same rule
                    ' chbUseBarcode_CheckedChanged applies.
                    If chbUseBarcode.Checked Then
                        btnRunPD3.Enabled = False
                    Else
                        btnRunPD3.Enabled = True
                    End If
                Else
                    lblGradePD3.Location = New Size(10, 40)
                    lblGradePD3.Size = New Size(204, 77)
                    lblGradePD3.Text = "주파수"
                    lblGradePD3.Refresh()
                    txbGradePD3.Location = New Size(200, 30)
                    txbGradePD3.Size = New Size(320, 95)
                    txbGradePD3.Refresh()
                    lblCapacitorPD3.Location = New Size(535, 40)
                    lblCapacitorPD3.Size = New Size(148, 77)
                    lblCapacitorPD3.Refresh()
                    txbCapacitorPD3.Location = New Size(685, 30)
                    txbCapacitorPD3.Size = New Size(320, 95)
                    txbCapacitorPD3.Refresh()
                    lblCapSelectPD3.Visible = True
                    pnlCapSelectPD3.Visible = True

                    ' The grade text is saved before the frequency box is cleared and written back
                    ' afterwards, so the grade box ends with the text it had before, whatever
                    ' clearing the frequency box sets off.
                    Dim TmpGrade As String
                    TmpGrade = txbGradePD3.Text '20221026 추가
                    txbPV_Freq.Text = ""
                    txbGradePD3.Text = TmpGrade
                    txbGradePD3.Refresh()
                    txbPV_Freq.BackColor = Color.LightYellow
                    txbPV_Freq.Refresh()

                    btnRunPD3.Enabled = True
                End If
        End Select

        ' Runs after every branch. When barcode input is on and its check box is enabled, focus
        ' goes to txbPV_SN so typed or scanned input lands there.
        If (chbUseBarcode.Checked And chbUseBarcode.Enabled) Then
            txbPV_SN.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Both btnRunIQC and btnRunPD3 are switched together, whichever station DevNum names. They are
    ''' disabled only when barcode and auto-measure are both checked, and re-enabled as soon as
    ''' either is off. Any other DevNum value leaves the buttons alone.
    ''' </summary>
    Private Sub chbUseBarcode_CheckedChanged(sender As Object, e As EventArgs) Handles chbUseBarcode.CheckedChanged
        If DevNum = 1 Or DevNum = 2 Or DevNum = 3 Or DevNum = 4 Then
            If chbUseBarcode.Checked And chbAutoMeasure.Checked Then
                txbPV_SN.Focus()
                btnRunIQC.Enabled = False
                btnRunPD3.Enabled = False
            Else
                btnRunIQC.Enabled = True
                btnRunPD3.Enabled = True
            End If
        End If

    End Sub
    Private Sub btnRunIQC_Click(sender As Object, e As EventArgs) Handles btnRunIQC.Click

        ' The result boxes are reset to the waiting text and default colours before either branch
        ' runs.
        txbGrade.Text = "대기"
        txbCapacitor.Text = "대기"
        txbGrade.BackColor = Control.DefaultBackColor
        txbCapacitor.BackColor = Control.DefaultBackColor
        ' A click while CalModeOn is set ends calibration instead of testing. It restores the
        ' caption, swaps the command window for the test window, and sets the button's enabled
        ' state by the same auto-measure plus barcode rule used above.
        If CalModeOn = True Then
            CalModeOn = False
            btnRunIQC.Text = "검사시작"
            txbCmdWindow.Visible = False
            gbTestWindow.Visible = True
            If chbAutoMeasure.Checked And chbUseBarcode.Checked Then
                btnRunIQC.Enabled = False
            Else
                btnRunIQC.Enabled = True
            End If
        Else

            ' VB treats Nothing as an empty string in this comparison, so the branch is taken
            ' whenever a serial is stored; an empty serial goes straight to RunProcess.
            If RegMeasure.MeasurePV_SN <> Nothing Then

                ' Only the exact text "[START]" in the serial box starts the print thread and then
                ' clears MeasurePV_SN; any other text runs the process and keeps the stored
                ' serial.
                If txbPV_SN.Text = "[START]" Then
                    If ckbWarPnt.Checked = True Then
                        ' The serial reaches print_on as the thread's start argument, bound at
                        ' Start, so clearing MeasurePV_SN after RunProcess does not change what
                        ' the thread receives. The thread starts before RunProcess, so printing
                        ' runs alongside the measurement, and IsBackground lets the application
                        ' exit without waiting for it.
                        Dim print_thd As New Thread(AddressOf print_on)
                        print_thd.IsBackground = True
                        print_thd.Start(RegMeasure.MeasurePV_SN)
                    End If
                    RunProcess()
                    RegMeasure.MeasurePV_SN = Nothing
                Else
                    RunProcess()
                End If
            Else
                RunProcess()
            End If
        End If
        ' showCmdWindow runs after both branches, including right after calibration mode has
        ' ended.
        showCmdWindow()
    End Sub

    Private Sub btnRunPD1_Click(sender As Object, e As EventArgs) Handles btnRunPD1.Click
        RunProcess()
    End Sub
    Private Sub btnRunPD2_Click(sender As Object, e As EventArgs) Handles btnRunPD2.Click
        RunProcessPD2()
    End Sub

    ''' <summary>
    ''' Polls the command port on each tick and handles at most one line per tick. BytesToRead is an
    ''' Integer used as a condition, so any nonzero count means data is waiting.
    ''' </summary>
    Private Sub cmdRunTimer_Tick(sender As Object, e As EventArgs) Handles cmdRunTimer.Tick
        Try

            If (cmdSerialPort.IsOpen = True) Then
                If cmdSerialPort.BytesToRead Then

                    ' A zero read timeout means ReadLine returns only a line that is already
                    ' complete. Otherwise it throws TimeoutException, which the empty handler
                    ' below swallows, and the next tick tries again.
                    cmdSerialPort.ReadTimeout = 0
                    rxMessage = cmdSerialPort.ReadLine()

                    If rxMessage <> "" Then
                        If (DevNum = 2) And (chbAutoMeasure.Checked = True) Then

                            ' Mid is 1-based, so characters 2 to 11 are compared and the first
                            ' character is skipped. For example, "#cartconn 0" matches and is
                            ' ignored, while any other line starts RunProcessPD1, but only when
                            ' PD1_STATUS is WAIT or WRITE.
                            If (Mid(rxMessage, 2, 10) <> "cartconn 0") And ((PD1_STATUS = PD1_ENUM.WAIT) Or (PD1_STATUS = PD1_ENUM.WRITE)) Then
                                RunProcessPD1()
                            End If
                        ElseIf (DevNum = 3) And (chbAutoMeasure.Checked = True) Then
                            ' In auto mode, station 3 starts RunProcessPD2 on any non-empty line
                            ' without looking at its content.
                            RunProcessPD2()
                        Else
                            ' Station 4 reads jig commands whether or not auto-measure is checked.
                            ' Characters 2 to 9 name the command and character 11 holds its digit,
                            ' so "@setdtype 2" selects rdbMode1. setdtype and sethertz map digits
                            ' 1 to 3 onto the same three mode buttons in different orders, and
                            ' unknown commands or digits are ignored.
                            If DevNum = 4 Then

                                If Mid(rxMessage, 2, 8) = "setctype" Then
                                    If Mid(rxMessage, 11, 1) = "1" Then
                                        ' SkipJigCommand is set before Checked changes because
                                        ' setting Checked raises the radio button's
                                        ' CheckedChanged event at once, so the flag is already in
                                        ' place when that handler runs.
                                        SkipJigCommand = True
                                        rdbEye.Checked = True
                                    ElseIf Mid(rxMessage, 11, 1) = "2" Then
                                        SkipJigCommand = True
                                        rdbFace.Checked = True
                                    End If
                                ElseIf Mid(rxMessage, 2, 8) = "setdtype" Then
                                    If Mid(rxMessage, 11, 1) = "1" Then
                                        SkipJigCommand = True
                                        rdbMode3.Checked = True
                                    ElseIf Mid(rxMessage, 11, 1) = "2" Then
                                        SkipJigCommand = True
                                        rdbMode1.Checked = True
                                    ElseIf Mid(rxMessage, 11, 1) = "3" Then
                                        SkipJigCommand = True
                                        rdbMode2.Checked = True
                                    End If

                                ElseIf Mid(rxMessage, 2, 8) = "sethertz" Then
                                    If Mid(rxMessage, 11, 1) = "1" Then
                                        SkipJigCommand = True
                                        rdbMode1.Checked = True
                                    ElseIf Mid(rxMessage, 11, 1) = "2" Then
                                        SkipJigCommand = True
                                        rdbMode2.Checked = True
                                    ElseIf Mid(rxMessage, 11, 1) = "3" Then
                                        SkipJigCommand = True
                                        rdbMode3.Checked = True
                                    End If

                                End If

                            End If
                        End If

                    End If
                End If
            End If
        Catch ex As TimeoutException

        Catch ex As Exception
            ' Any other exception while reading is written to trace output, and the timer keeps
            ' ticking.
            Trace.WriteLine(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Focus on a PD1 result box is handed straight back to txbPV_SN, keeping keyboard input in the
    ''' serial box; the next two handlers do the same.
    ''' </summary>
    Private Sub txbGradePD1_GotFocus(sender As Object, e As EventArgs) Handles txbGradePD1.GotFocus
        txbPV_SN.Focus()
    End Sub

    Private Sub txbCapacitorPD1_GotFocus(sender As Object, e As EventArgs) Handles txbCapacitorPD1.GotFocus
        txbPV_SN.Focus()
    End Sub

    Private Sub txbCartridgePD1_GotFocus(sender As Object, e As EventArgs) Handles txbCartridgePD1.GotFocus
        txbPV_SN.Focus()
    End Sub

    Private Sub btnRunIQCDB_Click(sender As Object, e As EventArgs) Handles btnRunIQCDB.Click
        ' currentSN is set from the serial box before LoadDB is called, so anything LoadDB reads
        ' from currentSN is the box's current text.
        currentSN = txbPV_SN.Text
        LoadDB()
    End Sub

    Private Sub txbErrorFactor_TextChanged(sender As Object, e As EventArgs) Handles txbErrorFactor.TextChanged
        ' Red text marks an edited setting. Nothing here turns it back, so it stays red until
        ' other code resets ForeColor; the next three handlers work the same way.
        txbErrorFactor.ForeColor = Color.Red
    End Sub

    Private Sub txbOffsetValue_TextChanged(sender As Object, e As EventArgs) Handles txbOffsetValue.TextChanged
        txbOffsetValue.ForeColor = Color.Red
    End Sub

    Private Sub txbStartWaitDelay_TextChanged(sender As Object, e As EventArgs) Handles txbStartWaitDelay.TextChanged
        txbStartWaitDelay.ForeColor = Color.Red
    End Sub

    Private Sub txbWaitDelay_TextChanged(sender As Object, e As EventArgs) Handles txbWaitDelay.TextChanged
        txbWaitDelay.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Maps a grade name to its code: PRO is 1, LUX 2, EYE 3 and MAX 4, and any other text,
    ''' including empty or Nothing, gives 0. The result is returned by assigning to the function
    ''' name, and each branch assigns it once.
    ''' </summary>
    Public Function GradeToValue(TmpGrade As String) As Integer
        If TmpGrade = "PRO" Then
            GradeToValue = 1
        ElseIf TmpGrade = "LUX" Then
            GradeToValue = 2
        ElseIf TmpGrade = "EYE" Then
            GradeToValue = 3
        ElseIf TmpGrade = "MAX" Then
            GradeToValue = 4
        Else
            GradeToValue = 0
        End If
    End Function

    ''' <summary>
    ''' Clears the red and blue change markers, setting the IQC counters to the system default
    ''' colour and the PD1 counters to black. It then fills RelayTxb slots 1 to 10 with the relay
    ''' boxes so they can be reached by relay number; slot 0 is not set here.
    ''' </summary>
    Private Sub SetDefaultText()
        txbTotalCnt.ForeColor = Control.DefaultForeColor
        txbOKCnt.ForeColor = Control.DefaultForeColor
        txbNGCnt.ForeColor = Control.DefaultForeColor
        txbProCnt.ForeColor = Control.DefaultForeColor
        txbLuxCnt.ForeColor = Control.DefaultForeColor
        txbEyeCnt.ForeColor = Control.DefaultForeColor
        txbR1CntIQC.ForeColor = Control.DefaultForeColor
        txbR2CntIQC.ForeColor = Control.DefaultForeColor
        txbR3CntIQC.ForeColor = Control.DefaultForeColor
        txbR4CntIQC.ForeColor = Control.DefaultForeColor
        txbR5CntIQC.ForeColor = Control.DefaultForeColor
        txbR6CntIQC.ForeColor = Control.DefaultForeColor
        txbR7CntIQC.ForeColor = Control.DefaultForeColor
        txbR8CntIQC.ForeColor = Control.DefaultForeColor
        txbR9CntIQC.ForeColor = Control.DefaultForeColor
        txbR10CntIQC.ForeColor = Control.DefaultForeColor
        txbReTotalCnt.ForeColor = Control.DefaultForeColor
        txbReOkCnt.ForeColor = Control.DefaultForeColor
        txbReNgCnt.ForeColor = Control.DefaultForeColor

        ' Refresh repaints each box at once rather than waiting for the message loop, so the reset
        ' colour appears even if long work follows on the UI thread.
        txbTotalCnt.Refresh()
        txbOKCnt.Refresh()
        txbNGCnt.Refresh()
        txbProCnt.Refresh()
        txbLuxCnt.Refresh()
        txbEyeCnt.Refresh()
        txbR1CntIQC.Refresh()
        txbR2CntIQC.Refresh()
        txbR3CntIQC.Refresh()
        txbR4CntIQC.Refresh()
        txbR5CntIQC.Refresh()
        txbR6CntIQC.Refresh()
        txbR7CntIQC.Refresh()
        txbR8CntIQC.Refresh()
        txbR9CntIQC.Refresh()
        txbR10CntIQC.Refresh()
        txbReTotalCnt.Refresh()
        txbReOkCnt.Refresh()
        txbReNgCnt.Refresh()

        txbTotalCntPD1.ForeColor = Color.Black
        txbOkCntPD1.ForeColor = Color.Black
        txbNgCntPD1.ForeColor = Color.Black
        txbR1CntPD1.ForeColor = Color.Black
        txbR2CntPD1.ForeColor = Color.Black
        txbR3CntPD1.ForeColor = Color.Black
        txbR4CntPD1.ForeColor = Color.Black
        txbR5CntPD1.ForeColor = Color.Black
        txbR6CntPD1.ForeColor = Color.Black
        txbR7CntPD1.ForeColor = Color.Black
        txbR8CntPD1.ForeColor = Color.Black
        txbR9CntPD1.ForeColor = Color.Black
        txbR10CntPD1.ForeColor = Color.Black
        txbProCntPD1.ForeColor = Color.Black
        txbLuxCntPD1.ForeColor = Color.Black
        txbEyeCntPD1.ForeColor = Color.Black

        txbTotalCntPD1.Refresh()
        txbOkCntPD1.Refresh()
        txbNgCntPD1.Refresh()
        txbR1CntPD1.Refresh()
        txbR2CntPD1.Refresh()
        txbR3CntPD1.Refresh()
        txbR4CntPD1.Refresh()
        txbR5CntPD1.Refresh()
        txbR6CntPD1.Refresh()
        txbR7CntPD1.Refresh()
        txbR8CntPD1.Refresh()
        txbR9CntPD1.Refresh()
        txbR10CntPD1.Refresh()
        txbProCntPD1.Refresh()
        txbLuxCntPD1.Refresh()
        txbEyeCntPD1.Refresh()

        RelayTxb(1) = txbRelay1
        RelayTxb(2) = txbRelay2
        RelayTxb(3) = txbRelay3
        RelayTxb(4) = txbRelay4
        RelayTxb(5) = txbRelay5
        RelayTxb(6) = txbRelay6
        RelayTxb(7) = txbRelay7
        RelayTxb(8) = txbRelay8
        RelayTxb(9) = txbRelay9
        RelayTxb(10) = txbRelay10
    End Sub


    ''' <summary>
    ''' Each counter handler compares the new text with the previous value in PreCnt_IQC: a rise
    ''' turns the text red, a drop turns it blue, and an equal value keeps the current colour. The
    ''' new value then becomes the baseline. For example, a baseline of 41 and new text "42" give
    ''' red and store 42, while a reset to "0" gives blue. This handler compares the string with the
    ''' number directly, converting the text to a number.
    ''' </summary>
    Private Sub txbTotalCnt_TextChanged(sender As Object, e As EventArgs) Handles txbTotalCnt.TextChanged
        If txbTotalCnt.Text > PreCnt_IQC.TotalCnt Then
            txbTotalCnt.ForeColor = Color.Red
        ElseIf txbTotalCnt.Text < PreCnt_IQC.TotalCnt Then
            txbTotalCnt.ForeColor = Color.Blue
        End If
        PreCnt_IQC.TotalCnt = CLng(txbTotalCnt.Text)
        txbTotalCnt.Refresh()
    End Sub
    Private Sub txbOKCnt_TextChanged(sender As Object, e As EventArgs) Handles txbOKCnt.TextChanged
        ' Val reads leading digits and returns 0 for empty or non-numeric text, so an emptied box
        ' counts as a drop to 0. OKCnt is also stored through Val, so empty text stores 0 here.
        If Val(txbOKCnt.Text) > PreCnt_IQC.OKCnt Then
            txbOKCnt.ForeColor = Color.Red
        ElseIf Val(txbOKCnt.Text) < PreCnt_IQC.OKCnt Then
            txbOKCnt.ForeColor = Color.Blue
        End If
        PreCnt_IQC.OKCnt = Val(txbOKCnt.Text)
        txbOKCnt.Refresh()
    End Sub
    Private Sub txbNGCnt_TextChanged(sender As Object, e As EventArgs) Handles txbNGCnt.TextChanged
        If Val(txbNGCnt.Text) > PreCnt_IQC.NGCnt Then
            txbNGCnt.ForeColor = Color.Red
        ElseIf Val(txbNGCnt.Text) < PreCnt_IQC.NGCnt Then
            txbNGCnt.ForeColor = Color.Blue
        End If
        ' The stored value goes through CLng, which throws for empty or non-numeric text even
        ' though the comparison above read it as 0; the same holds for the counters below.
        PreCnt_IQC.NGCnt = CLng(txbNGCnt.Text)
        txbNGCnt.Refresh()
    End Sub
    Private Sub txbProCnt_TextChanged(sender As Object, e As EventArgs) Handles txbProCnt.TextChanged
        If Val(txbProCnt.Text) > PreCnt_IQC.ProCnt Then
            txbProCnt.ForeColor = Color.Red
        ElseIf Val(txbProCnt.Text) < PreCnt_IQC.ProCnt Then
            txbProCnt.ForeColor = Color.Blue
        End If
        PreCnt_IQC.ProCnt = CLng(txbProCnt.Text)
        txbProCnt.Refresh()
    End Sub
    Private Sub txbLuxCnt_TextChanged(sender As Object, e As EventArgs) Handles txbLuxCnt.TextChanged
        If Val(txbLuxCnt.Text) > PreCnt_IQC.LuxCnt Then
            txbLuxCnt.ForeColor = Color.Red
        ElseIf Val(txbLuxCnt.Text) < PreCnt_IQC.LuxCnt Then
            txbLuxCnt.ForeColor = Color.Blue
        End If
        PreCnt_IQC.LuxCnt = CLng(txbLuxCnt.Text)
        txbLuxCnt.Refresh()
    End Sub

    Private Sub txbEyeCnt_TextChanged(sender As Object, e As EventArgs) Handles txbEyeCnt.TextChanged
        If Val(txbEyeCnt.Text) > PreCnt_IQC.EyeCnt Then
            txbEyeCnt.ForeColor = Color.Red
        ElseIf Val(txbEyeCnt.Text) < PreCnt_IQC.EyeCnt Then
            txbEyeCnt.ForeColor = Color.Blue
        End If
        PreCnt_IQC.EyeCnt = CLng(txbEyeCnt.Text)
        txbEyeCnt.Refresh()
    End Sub
    ''' <summary>
    ''' R1 to R10 follow the same rule (red on a rise, blue on a drop), each against its own
    ''' PreCnt_IQC field.
    ''' </summary>
    Private Sub txbR1CntIQC_TextChanged(sender As Object, e As EventArgs) Handles txbR1CntIQC.TextChanged
        If Val(txbR1CntIQC.Text) > PreCnt_IQC.R1Cnt Then
            txbR1CntIQC.ForeColor = Color.Red
        ElseIf Val(txbR1CntIQC.Text) < PreCnt_IQC.R1Cnt Then
            txbR1CntIQC.ForeColor = Color.Blue
        End If
        PreCnt_IQC.R1Cnt = CLng(txbR1CntIQC.Text)
        txbR1CntIQC.Refresh()
    End Sub
    Private Sub txbR2CntIQC_TextChanged(sender As Object, e As EventArgs) Handles txbR2CntIQC.TextChanged
        If Val(txbR2CntIQC.Text) > PreCnt_IQC.R2Cnt Then
            txbR2CntIQC.ForeColor = Color.Red
        ElseIf Val(txbR2CntIQC.Text) < PreCnt_IQC.R2Cnt Then
            txbR2CntIQC.ForeColor = Color.Blue
        End If
        PreCnt_IQC.R2Cnt = CLng(txbR2CntIQC.Text)
        txbR2CntIQC.Refresh()
    End Sub
    Private Sub txbR3CntIQC_TextChanged(sender As Object, e As EventArgs) Handles txbR3CntIQC.TextChanged
        If Val(txbR3CntIQC.Text) > PreCnt_IQC.R3Cnt Then
            txbR3CntIQC.ForeColor = Color.Red
        ElseIf Val(txbR3CntIQC.Text) < PreCnt_IQC.R3Cnt Then
            txbR3CntIQC.ForeColor = Color.Blue
        End If
        PreCnt_IQC.R3Cnt = CLng(txbR3CntIQC.Text)
        txbR3CntIQC.Refresh()
    End Sub
    Private Sub txbR4CntIQC_TextChanged(sender As Object, e As EventArgs) Handles txbR4CntIQC.TextChanged
        If Val(txbR4CntIQC.Text) > PreCnt_IQC.R4Cnt Then
            txbR4CntIQC.ForeColor = Color.Red
        ElseIf Val(txbR4CntIQC.Text) < PreCnt_IQC.R4Cnt Then
            txbR4CntIQC.ForeColor = Color.Blue
        End If
        PreCnt_IQC.R4Cnt = CLng(txbR4CntIQC.Text)
        txbR4CntIQC.Refresh()
    End Sub
    Private Sub txbR5CntIQC_TextChanged(sender As Object, e As EventArgs) Handles txbR5CntIQC.TextChanged
        If Val(txbR5CntIQC.Text) > PreCnt_IQC.R5Cnt Then
            txbR5CntIQC.ForeColor = Color.Red
        ElseIf Val(txbR5CntIQC.Text) < PreCnt_IQC.R5Cnt Then
            txbR5CntIQC.ForeColor = Color.Blue
        End If
        PreCnt_IQC.R5Cnt = CLng(txbR5CntIQC.Text)
        txbR5CntIQC.Refresh()
    End Sub

    Private Sub txbR6CntIQC_TextChanged(sender As Object, e As EventArgs) Handles txbR6CntIQC.TextChanged
        If Val(txbR6CntIQC.Text) > PreCnt_IQC.R6Cnt Then
            txbR6CntIQC.ForeColor = Color.Red
        ElseIf Val(txbR6CntIQC.Text) < PreCnt_IQC.R6Cnt Then
            txbR6CntIQC.ForeColor = Color.Blue
        End If
        PreCnt_IQC.R6Cnt = CLng(txbR6CntIQC.Text)
        txbR6CntIQC.Refresh()
    End Sub

    Private Sub txbR7CntIQC_TextChanged(sender As Object, e As EventArgs) Handles txbR7CntIQC.TextChanged
        If Val(txbR7CntIQC.Text) > PreCnt_IQC.R7Cnt Then
            txbR7CntIQC.ForeColor = Color.Red
        ElseIf Val(txbR7CntIQC.Text) < PreCnt_IQC.R7Cnt Then
            txbR7CntIQC.ForeColor = Color.Blue
        End If
        PreCnt_IQC.R7Cnt = CLng(txbR7CntIQC.Text)
        txbR7CntIQC.Refresh()
    End Sub

    Private Sub txbR8CntIQC_TextChanged(sender As Object, e As EventArgs) Handles txbR8CntIQC.TextChanged
        If Val(txbR8CntIQC.Text) > PreCnt_IQC.R8Cnt Then
            txbR8CntIQC.ForeColor = Color.Red
        ElseIf Val(txbR8CntIQC.Text) < PreCnt_IQC.R8Cnt Then
            txbR8CntIQC.ForeColor = Color.Blue
        End If
        PreCnt_IQC.R8Cnt = CLng(txbR8CntIQC.Text)
        txbR8CntIQC.Refresh()
    End Sub

    Private Sub txbR9CntIQC_TextChanged(sender As Object, e As EventArgs) Handles txbR9CntIQC.TextChanged
        If Val(txbR9CntIQC.Text) > PreCnt_IQC.R9Cnt Then
            txbR9CntIQC.ForeColor = Color.Red
        ElseIf Val(txbR9CntIQC.Text) < PreCnt_IQC.R9Cnt Then
            txbR9CntIQC.ForeColor = Color.Blue
        End If
        PreCnt_IQC.R9Cnt = CLng(txbR9CntIQC.Text)
        txbR9CntIQC.Refresh()
    End Sub

    Private Sub txbR10CntIQC_TextChanged(sender As Object, e As EventArgs) Handles txbR10CntIQC.TextChanged
        If Val(txbR10CntIQC.Text) > PreCnt_IQC.R10Cnt Then
            txbR10CntIQC.ForeColor = Color.Red
        ElseIf Val(txbR10CntIQC.Text) < PreCnt_IQC.R10Cnt Then
            txbR10CntIQC.ForeColor = Color.Blue
        End If
        PreCnt_IQC.R10Cnt = CLng(txbR10CntIQC.Text)
        txbR10CntIQC.Refresh()
    End Sub

    ''' <summary>
    ''' The three Re counters use the same rule with ReTotalCnt, ReOkCnt and ReNgCnt as baselines.
    ''' </summary>
    Private Sub txbReTotalCnt_TextChanged(sender As Object, e As EventArgs) Handles txbReTotalCnt.TextChanged
        If Val(txbReTotalCnt.Text) > PreCnt_IQC.ReTotalCnt Then
            txbReTotalCnt.ForeColor = Color.Red
        ElseIf Val(txbReTotalCnt.Text) < PreCnt_IQC.ReTotalCnt Then
            txbReTotalCnt.ForeColor = Color.Blue
        End If
        PreCnt_IQC.ReTotalCnt = CLng(txbReTotalCnt.Text)
        txbReTotalCnt.Refresh()
    End Sub

    Private Sub txbReOkCnt_TextChanged(sender As Object, e As EventArgs) Handles txbReOkCnt.TextChanged
        If Val(txbReOkCnt.Text) > PreCnt_IQC.ReOkCnt Then
            txbReOkCnt.ForeColor = Color.Red
        ElseIf Val(txbReOkCnt.Text) < PreCnt_IQC.ReOkCnt Then
            txbReOkCnt.ForeColor = Color.Blue
        End If
        PreCnt_IQC.ReOkCnt = CLng(txbReOkCnt.Text)
        txbReOkCnt.Refresh()
    End Sub

    Private Sub txbReNgCnt_TextChanged(sender As Object, e As EventArgs) Handles txbReNgCnt.TextChanged
        If Val(txbReNgCnt.Text) > PreCnt_IQC.ReNgCnt Then
            txbReNgCnt.ForeColor = Color.Red
        ElseIf Val(txbReNgCnt.Text) < PreCnt_IQC.ReNgCnt Then
            txbReNgCnt.ForeColor = Color.Blue
        End If
        PreCnt_IQC.ReNgCnt = CLng(txbReNgCnt.Text)
        txbReNgCnt.Refresh()
    End Sub

    ''' <summary>
    ''' Focus on a counter box moves to pnlIQCDisp, so the counters never keep the caret or take
    ''' typed input; the following handlers do the same.
    ''' </summary>
    Private Sub txbTotalCnt_GotFocus(sender As Object, e As EventArgs) Handles txbTotalCnt.GotFocus
        pnlIQCDisp.Focus()
    End Sub

    Private Sub txbOKCnt_GotFocus(sender As Object, e As EventArgs) Handles txbOKCnt.GotFocus
        pnlIQCDisp.Focus()
    End Sub

    Private Sub txbNGCnt_GotFocus(sender As Object, e As EventArgs) Handles txbNGCnt.GotFocus
        pnlIQCDisp.Focus()
    End Sub

    Private Sub txbProCnt_GotFocus(sender As Object, e As EventArgs) Handles txbProCnt.GotFocus
        pnlIQCDisp.Focus()
    End Sub

    Private Sub txbLuxCnt_GotFocus(sender As Object, e As EventArgs) Handles txbLuxCnt.GotFocus
        pnlIQCDisp.Focus()
    End Sub

    Private Sub txbEyeCnt_GotFocus(sender As Object, e As EventArgs) Handles txbEyeCnt.GotFocus
        pnlIQCDisp.Focus()
    End Sub

    Private Sub txbR1CntIQC_GotFocus(sender As Object, e As EventArgs) Handles txbR1CntIQC.GotFocus
        pnlIQCDisp.Focus()
    End Sub

    Private Sub txbR2CntIQC_GotFocus(sender As Object, e As EventArgs) Handles txbR2CntIQC.GotFocus
        pnlIQCDisp.Focus()
    End Sub

End Class
