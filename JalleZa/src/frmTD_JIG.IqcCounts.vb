' Keeps the IQC inspection tallies for the test jig form. Each measurement's changes are worked
' out from the current result and the cartridge's stored earlier result, then added to running IQC
' and product totals and shown in text boxes. GetCntDB_IQC fills CntRegMesIQC and sets
' MeasureTestStep and QC_LastDate. CalCntDB_IQC, CalRegProductIQC and UploadDB_IQC read those
' values, so they must follow it in the same cycle. UploadDB_IQC writes the grade and capacitor
' that a later retest reads back as its earlier result. The remaining routines move PD1 and PD4
' counters between fields and text boxes, and IQCValueStandard chooses which set of limits is
' active.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports uPLibrary.Networking.M2Mqtt
Imports uPLibrary.Networking.M2Mqtt.Messages
Imports System.Management
Imports System.Net.Mail
Imports System.Drawing.Printing

Partial Public Class frmTD_JIG
    Inherits Form

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal, and
    ''' turns Nothing into an empty string. For example, O'Neil becomes O''Neil and a\b becomes
    ''' a\\b.
    ''' </summary>
    Private Shared Function EscapeSqlValue(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds this measurement's counter changes from RegMeasure.PreTestStep. Step 1 is a first
    ''' test, and 11 to 19 is a retest. Any other step leaves every counter and MeasureTestStep as
    ''' they were. The step it sets is 11 (OK) or 12 (NG) for a first test or a same-day retest, and
    ''' 13 (OK) or 14 (NG) for a retest on another day. Exceptions are swallowed, so a failure part
    ''' way leaves partial changes.
    ''' </summary>
    Private Sub GetCntDB_IQC()
        Dim preDate As String
        Dim preGrade As String
        Dim preCap As String
        Dim mesQC_Date As String
        Dim intResponse As Integer
        Dim gradeIdx As Integer
        Dim preGradeIdx As Integer
        Dim i As Integer

        Try
            If ShowDetailLog Then cmdDisplay("Enter the 'GetCntDB' processor")

            ' The changes are collected in CntRegMesIQC from here on, and the Cal routines add
            ' whatever it holds after this call.
            ResetCntRegIQC()
            mesQC_Date = getNowDate()

            ' A first test always adds one to the total. Only an OK result also adds to the grade
            ' and capacitor tallies.
            If RegMeasure.PreTestStep = 1 Then
                CntRegMesIQC.IQC_TotalCnt += 1
                If RegMeasure.MeasureOkNg = "OK" Then
                    CntRegMesIQC.IQC_OKCnt += 1
                    gradeIdx = GradeToValue(RegMeasure.MeasureGrade)
                    If gradeIdx <> 0 Then CntRegMesIQC.IQC_GradeCnt(gradeIdx) += 1
                    ' MeasureValue(0) holds the selected relay number, which is used as the
                    ' column. A value of 3 adds one to IQC_GdCapCnt(gradeIdx, 3), and 0 counts
                    ' nothing. The row is gradeIdx even when GradeToValue returned 0.
                    If RegMeasure.MeasureValue(0) <> 0 Then CntRegMesIQC.IQC_GdCapCnt(gradeIdx, CInt(RegMeasure.MeasureValue(0))) += 1
                    RegMeasure.MeasureTestStep = 11
                ElseIf RegMeasure.MeasureOkNg = "NG" Then
                    RegMeasure.MeasureTestStep = 12
                    CntRegMesIQC.IQC_NGCnt += 1
                End If

            ElseIf RegMeasure.PreTestStep >= 11 And RegMeasure.PreTestStep <= 19 Then
                ' The earlier result is looked up by serial. When no row comes back (intResponse
                ' 0), nothing is counted and MeasureTestStep keeps its old value.
                intResponse = DBQueryReader("select QC_Date, QC_Grade, QC_Capacitor From telranorCartridgeTbl Where PV_SN = '" & EscapeSqlValue(RegMeasure.MeasurePV_SN) & "';")
                If intResponse <> 0 Then
                    preDate = sqlDataQuery(0)
                    preGrade = sqlDataQuery(1)
                    preCap = sqlDataQuery(2)
                    ' A match with today's date means the cartridge was already counted today. The
                    ' total is therefore not raised again, and counts only move between OK and NG
                    ' or between grades.
                    If preDate = mesQC_Date Then
                        If RegMeasure.MeasureOkNg = "OK" Then
                            ' An earlier NG (step 12 or 14) that is now OK moves one unit across.
                            ' For example, OK 5 and NG 2 become OK 6 and NG 1, and the new grade
                            ' and capacitor are then added.
                            If RegMeasure.PreTestStep = 12 Or RegMeasure.PreTestStep = 14 Then
                                CntRegMesIQC.IQC_OKCnt += 1
                                CntRegMesIQC.IQC_NGCnt -= 1
                                gradeIdx = GradeToValue(RegMeasure.MeasureGrade)
                                If gradeIdx <> 0 Then CntRegMesIQC.IQC_GradeCnt(gradeIdx) += 1
                                If RegMeasure.MeasureValue(0) <> 0 Then CntRegMesIQC.IQC_GdCapCnt(gradeIdx, CInt(RegMeasure.MeasureValue(0))) += 1
                            ElseIf RegMeasure.PreTestStep = 11 Or RegMeasure.PreTestStep = 13 Then
                                ' An earlier OK that is still OK shifts a tally only where the
                                ' value differs. A retest with the same grade and capacitor
                                ' changes no counts.
                                gradeIdx = GradeToValue(RegMeasure.MeasureGrade)
                                preGradeIdx = GradeToValue(preGrade)
                                If RegMeasure.MeasureGrade <> preGrade Then
                                    If gradeIdx <> 0 Then CntRegMesIQC.IQC_GradeCnt(gradeIdx) += 1
                                    If preGradeIdx <> 0 Then CntRegMesIQC.IQC_GradeCnt(preGradeIdx) -= 1
                                End If
                                If RegMeasure.MeasureCapacitor <> preCap Then
                                    If RegMeasure.MeasureValue(0) <> 0 Then CntRegMesIQC.IQC_GdCapCnt(gradeIdx, CInt(RegMeasure.MeasureValue(0))) += 1
                                    ' The earlier capacitor is found by matching preCap against
                                    ' RELAY_C(1..RELAY_NUM.RL10). If nothing matches, no count
                                    ' is taken away.
                                    For i = 1 To RELAY_NUM.RL10
                                        If preCap = RELAY_C(i) Then
                                            CntRegMesIQC.IQC_GdCapCnt(preGradeIdx, i) -= 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            End If
                            RegMeasure.MeasureTestStep = 11

                        ElseIf RegMeasure.MeasureOkNg = "NG" Then
                            ' OK becoming NG undoes the earlier OK's grade and capacitor counts.
                            ' NG again changes nothing and just keeps step 12.
                            If RegMeasure.PreTestStep = 11 Or RegMeasure.PreTestStep = 13 Then
                                CntRegMesIQC.IQC_OKCnt -= 1
                                CntRegMesIQC.IQC_NGCnt += 1
                                preGradeIdx = GradeToValue(preGrade)
                                If preGradeIdx <> 0 Then CntRegMesIQC.IQC_GradeCnt(preGradeIdx) -= 1
                                For i = 1 To RELAY_NUM.RL10
                                    If preCap = RELAY_C(i) Then
                                        CntRegMesIQC.IQC_GdCapCnt(preGradeIdx, i) -= 1
                                        Exit For
                                    End If
                                Next
                            End If
                            RegMeasure.MeasureTestStep = 12
                        End If

                    Else
                        ' The earlier result is from another day, so the same logic runs on the Re
                        ' counters. QC_LastDate becomes "NULL" when no row is found, and it stays
                        ' in RegMeasure for CalCntDB_IQC to compare.
                        intResponse = DBQueryReader("select QC_LastDate From telranorCartridgeTbl Where PV_SN = '" & EscapeSqlValue(RegMeasure.MeasurePV_SN) & "';")
                        If intResponse <> 0 Then RegMeasure.QC_LastDate = sqlDataQuery(0) Else RegMeasure.QC_LastDate = "NULL"

                        ' ReTotal rises only when the last QC date is not today. Several retests
                        ' on one later day therefore add one at most, as long as that date has
                        ' been updated in between.
                        If RegMeasure.QC_LastDate <> getNowDate() Then CntRegMesIQC.IQC_ReTotalCnt += 1
                        If RegMeasure.MeasureOkNg = "OK" Then
                            If RegMeasure.PreTestStep = 12 Or RegMeasure.PreTestStep = 14 Then
                                CntRegMesIQC.IQC_ReOkCnt += 1
                                CntRegMesIQC.IQC_ReNgCnt -= 1
                                gradeIdx = GradeToValue(RegMeasure.MeasureGrade)
                                If gradeIdx <> 0 Then CntRegMesIQC.IQC_ReGradeCnt(gradeIdx) += 1
                                If RegMeasure.MeasureValue(0) <> 0 Then CntRegMesIQC.IQC_ReGdCapCnt(gradeIdx, CInt(RegMeasure.MeasureValue(0))) += 1
                            ElseIf RegMeasure.PreTestStep = 11 Or RegMeasure.PreTestStep = 13 Then
                                gradeIdx = GradeToValue(RegMeasure.MeasureGrade)
                                preGradeIdx = GradeToValue(preGrade)
                                If RegMeasure.MeasureGrade <> preGrade Then
                                    If gradeIdx <> 0 Then CntRegMesIQC.IQC_ReGradeCnt(gradeIdx) += 1
                                    If preGradeIdx <> 0 Then CntRegMesIQC.IQC_ReGradeCnt(preGradeIdx) -= 1
                                End If
                                If RegMeasure.MeasureCapacitor <> preCap Then
                                    If RegMeasure.MeasureValue(0) <> 0 Then CntRegMesIQC.IQC_ReGdCapCnt(gradeIdx, CInt(RegMeasure.MeasureValue(0))) += 1
                                    For i = 1 To RELAY_NUM.RL10
                                        If preCap = RELAY_C(i) Then
                                            CntRegMesIQC.IQC_ReGdCapCnt(preGradeIdx, i) -= 1
                                            Exit For
                                        End If
                                    Next
                                End If
                            End If
                            ' Step 13 (OK) or 14 (NG) marks a retest result from a later day. The
                            ' next retest sees this step as PreTestStep.
                            RegMeasure.MeasureTestStep = 13
                        ElseIf RegMeasure.MeasureOkNg = "NG" Then
                            If RegMeasure.PreTestStep = 11 Or RegMeasure.PreTestStep = 13 Then
                                CntRegMesIQC.IQC_ReOkCnt -= 1
                                CntRegMesIQC.IQC_ReNgCnt += 1
                                preGradeIdx = GradeToValue(preGrade)
                                If preGradeIdx <> 0 Then CntRegMesIQC.IQC_ReGradeCnt(preGradeIdx) -= 1
                                For i = 1 To RELAY_NUM.RL10
                                    If preCap = RELAY_C(i) Then
                                        CntRegMesIQC.IQC_ReGdCapCnt(preGradeIdx, i) -= 1
                                        Exit For
                                    End If
                                Next
                            End If
                            RegMeasure.MeasureTestStep = 14

                        End If
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Adds this cycle's changes to the running RegMesIQC totals, so it must run after GetCntDB_IQC
    ''' and only once per cycle.
    ''' </summary>
    Private Sub CalCntDB_IQC()
        If ShowDetailLog Then cmdDisplay("Enter the 'CalCntDB_IQC' processor")

        RegMesIQC.IQC_TotalCnt += CntRegMesIQC.IQC_TotalCnt
        RegMesIQC.IQC_OKCnt += CntRegMesIQC.IQC_OKCnt
        RegMesIQC.IQC_NGCnt += CntRegMesIQC.IQC_NGCnt
        For i As MODEL_NAME = MODEL_NAME.PRO To MODEL_NAME.EYE
            RegMesIQC.IQC_GradeCnt(i) += CntRegMesIQC.IQC_GradeCnt(i)
        Next
        ' The per-relay total sums the grade rows PRO to EYE, which drops the grade breakdown. For
        ' example, IQC_GdCapCnt(PRO, 2) = 1 and IQC_GdCapCnt(EYE, 2) = 1 add 2 to IQC_CapCnt(2).
        For i As RELAY_NUM = RELAY_NUM.RL1 To RELAY_NUM.RL10
            For j As MODEL_NAME = MODEL_NAME.PRO To MODEL_NAME.EYE
                RegMesIQC.IQC_CapCnt(i) += CntRegMesIQC.IQC_GdCapCnt(j, i)
            Next
        Next

        RegMesIQC.IQC_ReTotalCnt += CntRegMesIQC.IQC_ReTotalCnt
        RegMesIQC.IQC_ReOkCnt += CntRegMesIQC.IQC_ReOkCnt
        RegMesIQC.IQC_ReNgCnt += CntRegMesIQC.IQC_ReNgCnt

        ' A bitwise Or of two integers is non-zero exactly when either one is. When some retest
        ' change exists and the last QC date is not today, one more is added to ReOk or ReNg by
        ' the current result. This comes on top of the change already added above.
        If (CntRegMesIQC.IQC_ReOkCnt Or CntRegMesIQC.IQC_ReNgCnt) <> 0 Then
            If RegMeasure.QC_LastDate <> getNowDate() Then
                If RegMeasure.MeasureOkNg = "OK" Then
                    RegMesIQC.IQC_ReOkCnt += 1
                ElseIf RegMeasure.MeasureOkNg = "NG" Then
                    RegMesIQC.IQC_ReNgCnt += 1
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds the same changes to the product-level totals. The IQC total moves out of PV_TDCnt, so a
    ''' change of 1 adds 1 to IQC_TotalCnt and takes 1 from PV_TDCnt. First-day and retest changes
    ''' are combined for OK, NG, grades and capacitors, but IQC_ReTotalCnt is not added.
    ''' </summary>
    Private Sub CalRegProductIQC()
        If ShowDetailLog Then cmdDisplay("Enter the 'CalRegProductIQC' processor")

        RegMesProduct.IQC_TotalCnt += CntRegMesIQC.IQC_TotalCnt
        RegMesProduct.PV_TDCnt -= CntRegMesIQC.IQC_TotalCnt
        RegMesProduct.IQC_OkCnt += (CntRegMesIQC.IQC_OKCnt + CntRegMesIQC.IQC_ReOkCnt)
        RegMesProduct.IQC_NgCnt += (CntRegMesIQC.IQC_NGCnt + CntRegMesIQC.IQC_ReNgCnt)
        For i As MODEL_NAME = MODEL_NAME.PRO To MODEL_NAME.EYE
            RegMesProduct.IQC_GradeCnt(i) += (CntRegMesIQC.IQC_GradeCnt(i) + CntRegMesIQC.IQC_ReGradeCnt(i))
        Next
        For i As MODEL_NAME = MODEL_NAME.PRO To MODEL_NAME.EYE
            ' The capacitor columns are fixed at 1 to 5 here, while the other loops run to
            ' RELAY_NUM.RL10.
            For j As RELAY_NUM = RELAY_NUM.RL1 To 5
                RegMesProduct.IQC_GdCapCnt(i, j) += CntRegMesIQC.IQC_GdCapCnt(i, j) + CntRegMesIQC.IQC_ReGdCapCnt(i, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shows the RegMesIQC running totals. Each Refresh repaints its box at once instead of waiting
    ''' for the next paint. An error is reported through cmdDisplay, and the remaining boxes are
    ''' skipped.
    ''' </summary>
    Private Sub LoadTextIQC()
        Try
            txbTotalCnt.Text = CStr(RegMesIQC.IQC_TotalCnt)
            txbTotalCnt.Refresh()
            txbOKCnt.Text = CStr(RegMesIQC.IQC_OKCnt)
            txbOKCnt.Refresh()
            txbNGCnt.Text = CStr(RegMesIQC.IQC_NGCnt)
            txbNGCnt.Refresh()
            For h As MODEL_NAME = MODEL_NAME.PRO To MODEL_NAME.EYE
                txbIQC_GCnt(h).Text = CStr(RegMesIQC.IQC_GradeCnt(h))
                txbIQC_GCnt(h).Refresh()
            Next
            For i As Integer = 1 To RELAY_NUM.RL10
                txbIQC_RCnt(i).Text = CStr(RegMesIQC.IQC_CapCnt(i))
                txbIQC_RCnt(i).Refresh()
            Next

            txbReTotalCnt.Text = CStr(RegMesIQC.IQC_ReTotalCnt)
            txbReTotalCnt.Refresh()
            txbReOkCnt.Text = CStr(RegMesIQC.IQC_ReOkCnt)
            txbReOkCnt.Refresh()
            txbReNgCnt.Text = CStr(RegMesIQC.IQC_ReNgCnt)
            txbReNgCnt.Refresh()

        Catch ex As Exception
            cmdDisplay(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the PD1 boxes back into RegLocalPD1. Val takes the leading number, so "12 pcs" gives
    ''' 12 and an empty box gives 0. The grade and capacitor entries are assigned from Text without
    ''' Val. There is no Try, so a failure reaches the caller.
    ''' </summary>
    Private Sub LoadTextPDLocal1()
        RegLocalPD1.PD1_TotalCnt = Val(txbTotalCntPD1.Text)
        RegLocalPD1.PD1_OKCnt = Val(txbOkCntPD1.Text)
        RegLocalPD1.PD1_NGCnt = Val(txbNgCntPD1.Text)
        ' The grade rows here run to MODEL_NAME.MAX, while the IQC loops stop at MODEL_NAME.EYE.
        For h As MODEL_NAME = MODEL_NAME.PRO To MODEL_NAME.MAX
            RegLocalPD1.PD1_GradeCnt(h) = txbPD1_GCnt(h).Text
        Next

        For i As Integer = 1 To RELAY_NUM.RL10
            RegLocalPD1.PD1_CapCnt(i) = txbPD1_RCnt(i).Text
        Next
    End Sub
    ''' <summary>
    ''' Writes RegMesPD1 into the same boxes that LoadTextPDLocal1 reads. Calling this and then
    ''' LoadTextPDLocal1 copies RegMesPD1 into RegLocalPD1 through the boxes.
    ''' </summary>
    Private Sub LoadTextPD1()
        Try
            txbTotalCntPD1.Text = CStr(RegMesPD1.PD1_TotalCnt)
            txbTotalCntPD1.Refresh()
            txbOkCntPD1.Text = CStr(RegMesPD1.PD1_OKCnt)
            txbOkCntPD1.Refresh()
            txbNgCntPD1.Text = CStr(RegMesPD1.PD1_NGCnt)
            txbNgCntPD1.Refresh()

            For h As MODEL_NAME = MODEL_NAME.PRO To MODEL_NAME.MAX
                txbPD1_GCnt(h).Text = CStr(RegMesPD1.PD1_GradeCnt(h))
                txbPD1_GCnt(h).Refresh()
            Next

            For i As Integer = 1 To RELAY_NUM.RL10
                txbPD1_RCnt(i).Text = CStr(RegMesPD1.PD1_CapCnt(i))
                txbPD1_RCnt(i).Refresh()
            Next

        Catch ex As Exception
            cmdDisplay(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the per-cycle CntRegMesPD4 values in TextBox18, TextBox13, TextBox12 and the txbPD3
    ''' arrays. There are no Refresh calls, so the boxes repaint on the next normal paint, and
    ''' errors are ignored without a message.
    ''' </summary>
    Private Sub LoadTextPD4()

        Try
            TextBox18.Text = CStr(CntRegMesPD4.PD4_TotalCnt)
            TextBox18.Refresh()
            TextBox13.Text = CStr(CntRegMesPD4.PD4_OKCnt)
            TextBox13.Refresh()
            TextBox12.Text = CStr(CntRegMesPD4.PD4_NGCnt)
            TextBox12.Refresh()

            For h As MODEL_NAME = MODEL_NAME.PRO To MODEL_NAME.EYE
                txbPD3_GCnt(h).Text = CStr(CntRegMesPD4.PD4_GradeCnt(h))
            Next
            For i As RELAY_NUM = RELAY_NUM.RL1 To RELAY_NUM.RL10
                txbPD3_RCnt(i).Text = CStr(CntRegMesPD4.PD4_CapCnt(i))
            Next

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes this IQC result into the cartridge's row. Returns True on failure.
    ''' </summary>
    Private Function UploadDB_IQC() As Boolean
        Dim setClause As String

        ' TestStep is the step GetCntDB_IQC chose, so that call must come first. QC_Current is the
        ' reading at the index held in MeasureValue(0): a value of 4 stores MeasureValue(4), and 0
        ' stores MeasureValue(0) itself. Only the text-box strings are escaped, and the readings
        ' are concatenated as they are.
        setClause = "TestStep='" & RegMeasure.MeasureTestStep & "'," &
                       "QC_DateTime='" & getNowDateTime() & "'," &
                       "QC_Frequency='" & EscapeSqlValue(txbPV_Freq.Text) & "'," &
                       "QC_Current='" & RegMeasure.MeasureValue(CInt(RegMeasure.MeasureValue(0))) & "'," &
                       "QC_Capacitor='" & EscapeSqlValue(txbCapacitor.Text) & "'," &
                       "QC_Grade='" & EscapeSqlValue(txbGrade.Text) & "'," &
                       "QC_R1Value='" & RegMeasure.MeasureValue(1) & "'," &
                       "QC_R2Value='" & RegMeasure.MeasureValue(2) & "'," &
                       "QC_R3Value='" & RegMeasure.MeasureValue(3) & "'," &
                       "QC_R4Value='" & RegMeasure.MeasureValue(4) & "'," &
                       "QC_R5Value='" & RegMeasure.MeasureValue(5) & "'," &
                       "QC_R6Value='" & RegMeasure.MeasureValue(6) & "'," &
                       "QC_R7Value='" & RegMeasure.MeasureValue(7) & "'," &
                       "QC_R8Value='" & RegMeasure.MeasureValue(8) & "'," &
                       "QC_R9Value='" & RegMeasure.MeasureValue(9) & "'," &
                       "QC_R10Value='" & RegMeasure.MeasureValue(10) & "'"


        ' The row is the measured serial's: after a "[START]" scan the serial box holds that text.
        ' An UPDATE changes no rows when the serial is absent, and that still counts as success.
        cmd = "update telranorCartridgeTbl set " & setClause & " where PV_SN ='" & EscapeSqlValue(RegMeasure.MeasurePV_SN) & "';"
        ' cmd is a shared field, so the last statement stays in it after this call.
        Return DBCommand(cmd)
    End Function

    ''' <summary>
    ''' True loads the limits from one set of boxes and False from the K-prefixed set. Max, typical
    ''' and min for Pro, Lux and Eye are copied into shared fields, which keep these values until
    ''' the next call.
    ''' </summary>
    Private Sub IQCValueStandard(testType As Boolean)
        If testType Then
            ProMAX = txbProMax.Text
            ProTYP = txbProTyp.Text
            ProMIN = txbProMin.Text
            LuxMAX = txbLuxMax.Text
            LuxTYP = txbLuxTyp.Text
            LuxMIN = txbLuxMin.Text
            EyeMAX = txbEyeMax.Text
            EyeTYP = txbEyeTyp.Text
            EyeMIN = txbEyeMin.Text
        Else
            ProMAX = txbKProMax.Text
            ProTYP = txbKProTyp.Text
            ProMIN = txbKProMin.Text
            LuxMAX = txbKLuxMax.Text
            LuxTYP = txbKLuxTyp.Text
            LuxMIN = txbKLuxMin.Text
            EyeMAX = txbKEyeMax.Text
            EyeTYP = txbKEyeTyp.Text
            EyeMIN = txbKEyeMin.Text
        End If
    End Sub


End Class
