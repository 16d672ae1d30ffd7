' Reads a cartridge's stored QC grade and capacitor value from jomtCartridgeTbl and shows them in
' the PD1 or PD3 result boxes, then writes authentication and info to the connected unit over the
' command link. RunCartInfoReadPD1 checks the serial number text, queries the table, and when
' rdbCmat_5 is set it can call cValueChange to recompute the grade and capacitor from the ten
' stored relay readings. Results pass through the shared RegMeasure record, whose MeasureOkNg and
' MeasureGrade are read later by RunCartInitWrite and SetCartModelType. RunCartInitWrite expects
' the read step to have filled the PD1 boxes first. It asks the unit for its serial, may run
' SetAuth, then runs SetInfo, and sets PD1_STATUS for the next stage. RunCartInfoReadPD1,
' RunCartInfoReadPD3 and SetAuth return True for an NG or failed result.
Imports JalleZa.MySqlModule
Imports MySql.Data.MySqlClient
Imports uPLibrary.Networking.M2Mqtt
Imports uPLibrary.Networking.M2Mqtt.Messages
Imports uPLibrary.Networking.M2Mqtt.Utility
Imports System.IO.Ports
Imports System.Management
Imports System.Net.Sockets


Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the PD1 read ends NG or with an N/A box. Returns False when it succeeds,
    ''' and also when the serial-number check rejects the input after showing a message.
    ''' </summary>
    Private Function RunCartInfoReadPD1() As Boolean
        Dim Default_Color = txbGradePD1.BackColor
        Dim cValueChangeCheck As Boolean = True
        Dim UseBoxCartAuth As Boolean = False
        Try

            ' VB And binds tighter than Or, so this reads as ((length is InputCntVal or 9) And
            ' (prefix DIT or J)) Or auto-measure off, all joined by And to a frequency that is
            ' neither "N/A" nor empty. With auto-measure off the serial format is not checked at
            ' all.
            If ((Len(txbPV_SN.Text) = InputCntVal Or Len(txbPV_SN.Text) = 9) And ((Mid(txbPV_SN.Text, 1, 3) = "DIT") Or (Mid(txbPV_SN.Text, 1, 1) = "J")) Or (Not chbAutoMeasure.Checked)) And (txbPV_Freq.Text <> "N/A" And txbPV_Freq.Text <> "") Then
                ' The "loading" and "waiting" texts and the Refresh calls repaint the boxes before
                ' the blocking database query. The run button stays disabled until
                ' RunCartInitWrite enables it again.
                txbGradePD1.BackColor = Control.DefaultBackColor
                txbGradePD1.Text = "로딩중"
                txbGradePD1.Refresh()
                txbCapacitorPD1.BackColor = Control.DefaultBackColor
                txbCapacitorPD1.Text = "로딩중"
                txbCapacitorPD1.Refresh()
                txbCartridgePD1.BackColor = Control.DefaultBackColor
                txbCartridgePD1.Text = "대기"
                txbCartridgePD1.Refresh()
                btnRunPD1.Enabled = False
                btnRunPD1.Refresh()

                ' With the serial option off, serials starting DITH or J2 skip the database lookup
                ' and are marked unusable below. With it on, every serial is looked up.
                If ckbSerialUse.Checked = False Then
                    If Mid(txbPV_SN.Text, 1, 4) = "DITH" Or Mid(txbPV_SN.Text, 1, 2) = "J2" Then
                        UseBoxCartAuth = False
                    Else
                        UseBoxCartAuth = True
                    End If
                Else
                    UseBoxCartAuth = True
                End If

                If UseBoxCartAuth Then
                    cmd = "select TestStep,QC_Grade,QC_Capacitor from jomtCartridgeTbl where PV_SN = '" & MySqlHelper.EscapeString(txbPV_SN.Text) & "';"
                    If DBQueryReader(cmd) Then
                        ' sqlDataQuery holds the row's columns in query order: TestStep, QC_Grade,
                        ' QC_Capacitor.
                        RegMeasure.MeasureTestStep = sqlDataQuery(0)
                        RegMeasure.MeasureGrade = sqlDataQuery(1)
                        RegMeasure.MeasureCapacitor = sqlDataQuery(2)

                        ' A GradeStop Mod 3 of 1 or 2 takes the forced-grade path; any other
                        ' remainder takes the full check below. Example: GradeStop 4 gives 1 and
                        ' takes the forced path; GradeStop 6 gives 0 and takes the full check.
                        If GradeStop Mod 3 = 2 Or GradeStop Mod 3 = 1 Then
                            If RegMeasure.MeasureGrade = "0" Then
                                txbGradePD1.Text = "미측정"
                                txbCapacitorPD1.Text = "N/A"
                                txbGradePD1.BackColor = Color.Red
                                txbCapacitorPD1.BackColor = Color.Red
                                RegMeasure.MeasureOkNg = "NG"
                            End If

                            ' The capacitor box still holds the loading text unless the "0" grade
                            ' check above set it to N/A, so this test fires only after that check.
                            If txbCapacitorPD1.Text = "N/A" Then
                                txbGradePD1.BackColor = Color.Red
                                txbCapacitorPD1.BackColor = Color.Red
                                RegMeasure.MeasureOkNg = "NG"
                            End If

                            ' Only a result that is not NG gets green boxes, and the capacitor
                            ' value comes straight from QC_Capacitor.
                            If RegMeasure.MeasureOkNg <> "NG" Then
                                txbCapacitorPD1.BackColor = Color.Green
                                txbCapacitorPD1.Text = RegMeasure.MeasureCapacitor
                                ' On success the grade shown is ForcedGrade, not the QC_Grade
                                ' read from the table.
                                RegMeasure.MeasureGrade = ForcedGrade
                                txbGradePD1.BackColor = Color.Green
                                txbGradePD1.Text = RegMeasure.MeasureGrade
                            End If
                        Else
                            ' A table grade of "OVER" or "0" marks the cartridge unusable in all
                            ' three boxes and sets NG. The N/A test after them fires only once the
                            ' "0" branch has run, for the same reason as in the forced path.
                            If RegMeasure.MeasureGrade = "OVER" Then
                                txbGradePD1.Text = "OVER"
                                txbCapacitorPD1.Text = "사용불가"
                                txbCartridgePD1.Text = "사용불가"
                                txbCapacitorPD1.BackColor = Color.Red
                                txbGradePD1.BackColor = Color.Red
                                txbCartridgePD1.BackColor = Color.Red
                                RegMeasure.MeasureOkNg = "NG"
                                txbGradePD1.Refresh()
                                txbCapacitorPD1.Refresh()
                                txbCartridgePD1.Refresh()
                            End If

                            If RegMeasure.MeasureGrade = "0" Then
                                txbGradePD1.Text = "미측정"
                                txbCapacitorPD1.Text = "N/A"
                                txbCartridgePD1.Text = "사용불가"
                                txbCapacitorPD1.BackColor = Color.Red
                                txbGradePD1.BackColor = Color.Red
                                txbCartridgePD1.BackColor = Color.Red
                                RegMeasure.MeasureOkNg = "NG"
                                txbGradePD1.Refresh()
                                txbCapacitorPD1.Refresh()
                                txbCartridgePD1.Refresh()
                            End If

                            If txbCapacitorPD1.Text = "N/A" Then
                                txbCartridgePD1.Text = "사용불가"
                                txbCapacitorPD1.BackColor = Color.Red
                                txbGradePD1.BackColor = Color.Red
                                txbCartridgePD1.BackColor = Color.Red
                                RegMeasure.MeasureOkNg = "NG"
                                txbGradePD1.Refresh()
                                txbCapacitorPD1.Refresh()
                                txbCartridgePD1.Refresh()
                            End If

                            ' With rdbCmat_5 set, the stored capacitor must equal one of
                            ' RELAY_C(1) to RELAY_C(5), and each match is shown as a colour name.
                            ' On a mismatch, cValueChange recomputes MeasureGrade and
                            ' MeasureCapacitor from the relay readings. When it returns True the
                            ' flag drops to False, the loop sets it back, and the second pass
                            ' retries the Select against the new capacitor. A match or a failed
                            ' recompute leaves the flag True and leaves the loop.
                            If RegMeasure.MeasureOkNg <> "NG" Then
                                If rdbCmat_5.Checked Then
                                    For i As Integer = 0 To 1
                                        Select Case RegMeasure.MeasureCapacitor
                                            Case RELAY_C(1)
                                                txbCapacitorPD1.BackColor = Color.Red
                                                txbCapacitorPD1.ForeColor = Color.Black
                                                txbCapacitorPD1.Text = "RED"
                                            Case RELAY_C(2)
                                                txbCapacitorPD1.BackColor = Color.Green
                                                txbCapacitorPD1.ForeColor = Color.Black
                                                txbCapacitorPD1.Text = "GREEN"
                                            Case RELAY_C(3)
                                                txbCapacitorPD1.BackColor = Color.Blue
                                                txbCapacitorPD1.ForeColor = Color.Black
                                                txbCapacitorPD1.Text = "BLUE"
                                            Case RELAY_C(4)
                                                txbCapacitorPD1.BackColor = Color.Black
                                                txbCapacitorPD1.ForeColor = Color.White
                                                txbCapacitorPD1.Text = "BLACK"
                                            Case RELAY_C(5)
                                                txbCapacitorPD1.BackColor = Color.SeaShell
                                                txbCapacitorPD1.ForeColor = Color.Black
                                                txbCapacitorPD1.Text = "WHITE"
                                            Case Else
                                                If cValueChange() Then cValueChangeCheck = False
                                        End Select
                                        If cValueChangeCheck Then Exit For
                                        cValueChangeCheck = True
                                    Next
                                    If cValueChangeCheck Then
                                        ' MeasureGrade may have been replaced by cValueChange.
                                        ' OVER, UNDER and EYE are shown red with an N/A capacitor,
                                        ' so a recomputed EYE grade also makes the method return
                                        ' True.
                                        If RegMeasure.MeasureGrade <> "OVER" And RegMeasure.MeasureGrade <> "UNDER" And RegMeasure.MeasureGrade <> "EYE" Then
                                            txbGradePD1.Text = RegMeasure.MeasureGrade
                                            txbGradePD1.BackColor = Color.Green
                                        Else
                                            txbGradePD1.Text = RegMeasure.MeasureGrade
                                            txbCapacitorPD1.Text = "N/A"
                                            txbGradePD1.BackColor = Color.Red
                                            txbCapacitorPD1.BackColor = Color.Red
                                        End If
                                    Else
                                        txbGradePD1.Text = "N/A"
                                        txbCapacitorPD1.Text = "N/A"
                                        txbGradePD1.BackColor = Color.Red
                                        txbCapacitorPD1.BackColor = Color.Red
                                    End If
                                Else
                                    ' Without rdbCmat_5, the table values are shown unchanged and
                                    ' in green.
                                    txbGradePD1.BackColor = Color.Green
                                    txbCapacitorPD1.BackColor = Color.Green
                                    txbGradePD1.Text = RegMeasure.MeasureGrade
                                    txbCapacitorPD1.Text = RegMeasure.MeasureCapacitor
                                End If
                            End If
                        End If

                        txbGradePD1.Refresh()
                        txbCapacitorPD1.Refresh()
                    Else
                        ' When DBQueryReader returns False, both boxes show N/A, which makes the
                        ' method return True. MeasureOkNg is left as it was.
                        txbGradePD1.Text = "N/A"
                        txbCapacitorPD1.Text = "N/A"
                        txbGradePD1.BackColor = Color.Red
                        txbCapacitorPD1.BackColor = Color.Red

                        txbGradePD1.Refresh()
                        txbCapacitorPD1.Refresh()

                    End If
                Else
                    ' Serials that skip the lookup are always rejected as unusable and NG, so the
                    ' method returns True.
                    txbGradePD1.Text = "사용불가"
                    txbCapacitorPD1.Text = "N/A"
                    txbCartridgePD1.Text = "사용불가"
                    txbCapacitorPD1.BackColor = Color.Red
                    txbGradePD1.BackColor = Color.Red
                    txbCartridgePD1.BackColor = Color.Red
                    RegMeasure.MeasureOkNg = "NG"
                    txbGradePD1.Refresh()
                    txbCapacitorPD1.Refresh()
                    txbCartridgePD1.Refresh()
                End If

            Else
                ' The messages are tried in order: empty or prompt text, then wrong length, then a
                ' missing DIT prefix. With auto-measure off no message is shown, because then only
                ' the frequency check could have failed.
                If (txbPV_SN.Text = "" Or txbPV_SN.Text = "입력하세요!") And chbAutoMeasure.Checked Then
                    MsgBox("T/D SN 번호를 입력해주세요")
                ElseIf (Len(txbPV_SN.Text) <> InputCntVal) And (Len(txbPV_SN.Text) <> 9) And chbAutoMeasure.Checked Then
                    MsgBox("T/D SN 번호를 형식에 맞게 입력해주세요")
                ElseIf Mid(txbPV_SN.Text, 1, 3) <> "DIT" And chbAutoMeasure.Checked Then
                    MsgBox("T/D SN 번호를 형식에 맞게 입력해주세요")
                End If

                Return False
            End If

            ' Focus goes back to the serial box whenever barcode input is on.
            If chbUseBarcode.Checked Then txbPV_SN.Focus()

            ' The result is judged from the displayed texts and MeasureOkNg, so every failure
            ' branch above must leave N/A or NG behind.
            If txbGradePD1.Text = "N/A" Or txbCapacitorPD1.Text = "N/A" Or RegMeasure.MeasureOkNg = "NG" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any exception, including a CDbl that fails inside cValueChange, shows the exception,
            ' beeps and reports failure.
            MsgBox(ex, vbCritical)
            SetBeep(SoundError)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Among the relay positions selected by nudmat_1 to nudmat_5, picks the one with the highest
    ''' stored reading not above ProMAX. It grades that reading against ProMIN, LuxMIN and EyeMIN
    ''' and stores the grade and that relay's text in RegMeasure. Returns True only for PRO, LUX or
    ''' EYE; OVER and UNDER still set MeasureGrade but return False.
    ''' </summary>
    Private Function cValueChange() As Boolean
        ' ReDim gives indices 0 to 10 and clears earlier values. Slot 0 holds the chosen relay
        ' index (0 means none), and slots 1 to 10 hold R1 to R10.
        ReDim RegMeasure.MeasureValue(10)
        RegMeasure.MeasureValue(0) = 0

        ' The standard is chosen from currentSN, not from the serial box used in the query below.
        If Mid(currentSN, 1, 3) = "DIT" Then
            Call IQCValueStandard(True)
        Else
            Call IQCValueStandard(False)
        End If

        cmd = "SELECT QC_R1Value,QC_R2Value,QC_R3Value,QC_R4Value,QC_R5Value,QC_R6Value,QC_R7Value,QC_R8Value,QC_R9Value,QC_R10Value FROM jomtCartridgeTbl WHERE PV_SN = '" & MySqlHelper.EscapeString(txbPV_SN.Text) & "'"
        If DBQueryReader(cmd) Then
            ' Values land in slots 1 to ItemCount. CDbl throws on a non-numeric value, and that
            ' exception reaches the caller's Catch.
            Dim ItemCount As Integer = sqlDataQuery.Length

            For i As Integer = 1 To ItemCount
                RegMeasure.MeasureValue(i) = CDbl(sqlDataQuery(i - 1))
            Next

            ' The first selected reading at or under ProMAX seeds slot 0, and later ones replace
            ' it only if larger and still at or under ProMAX. Example: selected relays 2, 5 and 7
            ' read 3.0, 8.5 and 6.0 with ProMAX 8. Relay 2 seeds, relay 5 is over the limit and
            ' skipped, and relay 7 beats 3.0, so slot 0 ends as 7. RELAY_NUM.RL10 must not exceed
            ' 10, the array's upper bound.
            For i As Integer = 1 To RELAY_NUM.RL10
                If i = nudmat_1.Value Or i = nudmat_2.Value Or i = nudmat_3.Value Or
                    i = nudmat_4.Value Or i = nudmat_5.Value Then
                    If RegMeasure.MeasureValue(i) <= ProMAX And RegMeasure.MeasureValue(0) = 0 Then RegMeasure.MeasureValue(0) = i
                    If RegMeasure.MeasureValue(0) <> 0 Then
                        If RegMeasure.MeasureValue(RegMeasure.MeasureValue(0)) < RegMeasure.MeasureValue(i) Then
                            If RegMeasure.MeasureValue(i) <= ProMAX Then
                                RegMeasure.MeasureValue(0) = i
                            End If
                        End If
                    End If
                End If
            Next

            ' If no selected reading is at or under ProMAX, the grade is OVER. Otherwise the
            ' chosen reading falls through the thresholds from highest to lowest. For example,
            ' with ProMIN 6, LuxMIN 4 and EyeMIN 2, a reading of 6.0 is PRO and 3.0 is EYE. Below
            ' EyeMIN, slot 0 is cleared so the method returns False.
            If RegMeasure.MeasureValue(0) = 0 Then
                RegMeasure.MeasureGrade = "OVER"
            ElseIf RegMeasure.MeasureValue(RegMeasure.MeasureValue(0)) >= ProMIN Then
                RegMeasure.MeasureGrade = "PRO"
            ElseIf RegMeasure.MeasureValue(RegMeasure.MeasureValue(0)) >= LuxMIN Then
                RegMeasure.MeasureGrade = "LUX"
            ElseIf RegMeasure.MeasureValue(RegMeasure.MeasureValue(0)) >= EyeMIN Then
                RegMeasure.MeasureGrade = "EYE"
            Else
                RegMeasure.MeasureGrade = "UNDER"
                RegMeasure.MeasureValue(0) = 0
            End If

            If RegMeasure.MeasureValue(0) <> 0 Then
                ' RelayTxb must have an entry for every position up to RELAY_NUM.RL10, because
                ' the chosen index points straight into it.
                RegMeasure.MeasureCapacitor = RelayTxb(RegMeasure.MeasureValue(0)).Text
                Return True
            Else
                Return False
            End If

        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Uses the same serial check as PD1 but accepts only the DIT prefix, and shows the table
    ''' values as read, with no grade rule or recompute. Returns True when either box ends as N/A,
    ''' which a failed query always causes.
    ''' </summary>
    Private Function RunCartInfoReadPD3() As Boolean
        Dim Default_Color = txbGradePD1.BackColor

        Try
            If ((Len(txbPV_SN.Text) = InputCntVal Or Len(txbPV_SN.Text) = 9) And Mid(txbPV_SN.Text, 1, 3) = "DIT" Or (Not chbAutoMeasure.Checked)) And (txbPV_Freq.Text <> "N/A" And txbPV_Freq.Text <> "") Then
                txbGradePD3.BackColor = Control.DefaultBackColor
                txbGradePD3.Text = "로딩중"
                txbGradePD3.Refresh()
                txbCapacitorPD3.BackColor = Control.DefaultBackColor
                txbCapacitorPD3.Text = "로딩중"
                txbCapacitorPD3.Refresh()
                cmd = "select TestStep,QC_Grade,QC_Capacitor from jomtCartridgeTbl where PV_SN = '" & MySqlHelper.EscapeString(txbPV_SN.Text) & "';"
                If DBQueryReader(cmd) Then
                    RegMeasure.MeasureTestStep = sqlDataQuery(0)
                    RegMeasure.MeasureGrade = sqlDataQuery(1)
                    RegMeasure.MeasureCapacitor = sqlDataQuery(2)
                    txbGradePD3.BackColor = Color.Green
                    txbCapacitorPD3.BackColor = Color.Green
                    txbGradePD3.Text = RegMeasure.MeasureGrade
                    txbCapacitorPD3.Text = RegMeasure.MeasureCapacitor
                    txbGradePD3.Refresh()
                    txbCapacitorPD3.Refresh()

                Else
                    txbGradePD3.Text = "N/A"
                    txbCapacitorPD3.Text = "N/A"
                    txbGradePD3.BackColor = Color.Red
                    txbCapacitorPD3.BackColor = Color.Red
                    txbGradePD3.Refresh()
                    txbCapacitorPD3.Refresh()
                End If
            Else
                If (txbPV_SN.Text = "" Or txbPV_SN.Text = "입력하세요!") And chbAutoMeasure.Checked Then
                    MsgBox("T/D SN 번호를 입력해주세요")
                ElseIf (Len(txbPV_SN.Text) <> InputCntVal) And (Len(txbPV_SN.Text) <> 9) And chbAutoMeasure.Checked Then
                    MsgBox("T/D SN 번호를 형식에 맞게 입력해주세요")
                ElseIf Mid(txbPV_SN.Text, 1, 3) <> "DIT" And chbAutoMeasure.Checked Then
                    MsgBox("T/D SN 번호를 형식에 맞게 입력해주세요")
                End If

                Return False
            End If

            If chbUseBarcode.Checked Then txbPV_SN.Focus()

            If txbGradePD3.Text = "N/A" Or txbCapacitorPD3.Text = "N/A" Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Unlike PD1, an exception here only beeps and shows no message.
            SetBeep(SoundError)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Opens frmModelSelect modally whenever model selection is switched on. Otherwise, with grade
    ''' change enabled, it opens only for a LUX or EYE grade on a PRO_FACE cartridge, or an EYE
    ''' grade on a LUX_FACE one.
    ''' </summary>
    Public Sub SetCartModelType()
        If ckbUseModelSelect.Checked Then
            frmModelSelect.ShowDialog()
        Else
            If ckbUseGradeChange.Checked Then
                If CartType = CART_TYPE.PRO_FACE Then
                    If RegMeasure.MeasureGrade = "LUX" Or RegMeasure.MeasureGrade = "EYE" Then
                        frmModelSelect.ShowDialog()
                    End If
                ElseIf CartType = CART_TYPE.LUX_FACE Then
                    If RegMeasure.MeasureGrade = "EYE" Then
                        frmModelSelect.ShowDialog()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends "[carttdsn]" plus CRLF through SendData and returns whatever PollingReceiveData reads
    ''' with a limit argument of 3000. The shared tmpCmdMessage and cmdMessage fields are
    ''' overwritten on each call.
    ''' </summary>
    Public Function TD_SNSearch() As String
        tmpCmdMessage = "carttdsn"
        cmdMessage = "[" & tmpCmdMessage & "]" & vbCrLf
        SendData(cmdMessage)
        Return PollingReceiveData(3000)
    End Function

    ''' <summary>
    ''' Write stage for PD1. It relies on the PD1 boxes filled by RunCartInfoReadPD1 and ends by
    ''' setting PD1_STATUS to STANDBY, WAIT or SAVE.
    ''' </summary>
    Public Sub RunCartInitWrite()
        Dim WriteFailCheck As Boolean = False
        Dim Return_SN_Msg As String

        Try
            ' A FAIL or N/A in either box stops the write before anything is sent. The status
            ' returns to STANDBY and a message asks the user to check the T/D info.
            If txbGradePD1.Text = "FAIL" Or txbGradePD1.Text = "N/A" Or txbCapacitorPD1.Text = "FAIL" Or txbCapacitorPD1.Text = "N/A" Then
                txbCartridgePD1.Text = "N/A"
                txbCartridgePD1.Refresh()
                MsgBox("T/D 정보를 확인 해주세요")
                PD1_STATUS = PD1_ENUM.STANDBY
                Exit Sub
            End If
            txbCartridgePD1.Text = "쓰기중"
            txbCartridgePD1.BackColor = Control.DefaultBackColor

            btnRunPD1.Enabled = False
            txbCartridgePD1.Refresh()

            Return_SN_Msg = TD_SNSearch()
            ' An empty or unexpected reply has no DIT or J prefix, so it takes the authentication
            ' path; the prefix test ignores case. Units that already report a DIT or J serial skip
            ' SetAuth and go straight to SetInfo.
            If UCase(Mid(Return_SN_Msg, 1, 3)) <> "DIT" And UCase(Mid(Return_SN_Msg, 1, 1)) <> "J" Then
                ' A True from SetAuth or SetInfo is treated as failure. SetInfo runs only after
                ' authentication succeeds, and OrangeRed marks the step that failed.
                If SetAuth() Then
                    WriteFailCheck = True
                    txbCartridgePD1.BackColor = Color.OrangeRed
                Else
                    txbCartridgePD1.BackColor = Color.Yellow
                    txbCartridgePD1.Text = "정보입력중"
                    txbCartridgePD1.Refresh()
                    If SetInfo() Then
                        WriteFailCheck = True
                        txbCartridgePD1.BackColor = Color.OrangeRed
                    End If

                End If
            Else
                txbCartridgePD1.BackColor = Color.Yellow
                txbCartridgePD1.Text = "정보입력중"
                txbCartridgePD1.Refresh()
                If SetInfo() Then
                    WriteFailCheck = True
                    txbCartridgePD1.BackColor = Color.OrangeRed
                End If
            End If

            ' A failure sets NG, offers the button again as "re-run", and sets status WAIT.
            ' Success sets OK and status SAVE.
            If WriteFailCheck Then
                RegMeasure.MeasureOkNg = "NG"
                txbCartridgePD1.Text = "FAIL"
                txbCartridgePD1.Refresh()
                btnRunPD1.Text = "재실행"
                btnRunPD1.Visible = True
                btnRunPD1.Enabled = True
                btnRunPD1.Focus()
                btnRunPD1.Refresh()
                PD1_STATUS = PD1_ENUM.WAIT
            Else
                RegMeasure.MeasureOkNg = "OK"
                txbCartridgePD1.BackColor = Color.Green
                txbCartridgePD1.Text = "OK"
                txbCartridgePD1.Refresh()
                btnRunPD1.Text = "실행"
                btnRunPD1.Visible = True

                ' After a success, the run button stays disabled only when both auto-measure and
                ' barcode input are on.
                If chbAutoMeasure.Checked = True And chbUseBarcode.Checked = True Then
                    btnRunPD1.Enabled = False
                Else
                    btnRunPD1.Enabled = True
                End If

                btnRunPD1.Refresh()
                PD1_STATUS = PD1_ENUM.SAVE
            End If

        Catch ex As Exception
            ' An exception is handled like a write failure, except the box turns PaleVioletRed
            ' instead of OrangeRed and a beep sounds.
            RegMeasure.MeasureOkNg = "NG"
            txbCartridgePD1.Text = "FAIL"
            txbCartridgePD1.BackColor = Color.PaleVioletRed
            txbCartridgePD1.Refresh()
            btnRunPD1.Text = "재실행"
            btnRunPD1.Visible = True
            btnRunPD1.Enabled = True
            btnRunPD1.Focus()
            btnRunPD1.Refresh()
            PD1_STATUS = PD1_ENUM.WAIT
            SetBeep(SoundError)
        End Try

    End Sub
    ''' <summary>
    ''' Sends "[cartauth]" plus CRLF and reads the reply with a limit argument of 5000. Returns
    ''' False only when the reply begins with exactly "success" (case-sensitive). "success" passes,
    ''' while "Success", "fail" or an empty reply return True.
    ''' </summary>
    Private Function SetAuth() As Boolean
        Dim CartAuthCheck As String

        tmpCmdMessage = "cartauth"
        cmdMessage = "[" & tmpCmdMessage & "]" & vbCrLf

        SendData(cmdMessage)

        CartAuthCheck = PollingReceiveData(5000)

        If Mid(CartAuthCheck, 1, 7) = "success" Then
            Return False
        Else
            Return True
        End If

    End Function

End Class
