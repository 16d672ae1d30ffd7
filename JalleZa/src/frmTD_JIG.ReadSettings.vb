' Loads the tester's saved settings from a single comma-separated line in
' Config\TD_Select_Config.ini and pushes each field into the form's controls and shared state.
' Read_ini peels fields off the front of the line one at a time, so the field order must match
' whatever writes the file. It also fills the relay label and measurement-relay tables, the
' count-box alias arrays, the grade and capacitor combo lists, and the cart type names. When the
' file is missing or any field fails to parse, it opens the login dialog and either loads the
' setup window or ends the application; it returns False in both of those cases and True only
' after a full load.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Management
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports JalleZa.Functions
Imports JalleZa.NewLabelScan
Imports Models

Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every field was read and applied. On failure, controls already filled
    ''' before the bad field keep their new values.
    ''' </summary>
    Private Function Read_ini() As Boolean

        ' Any runtime error jumps to NO_INI_DATA. This covers a missing comma, because Mid with a
        ' length of -1 throws, and a value that a control rejects.
        On Error GoTo NO_INI_DATA

        Dim inspect_config_path As String
        inspect_config_path = My.Application.Info.DirectoryPath & "\Config"
        ' Dir returns an empty string when the folder is absent, so the Config folder is created
        ' before the file path is built on it.
        If Dir(inspect_config_path, FileAttribute.Directory) = "" Then
            MkDir(inspect_config_path)
        End If
        inspect_config_path = inspect_config_path & "\" & "TD_Select_Config.ini"

        If System.IO.File.Exists(inspect_config_path) Then

            Dim sr As System.IO.StreamReader
            Dim filedata As String
            ' The file is read with the system default encoding. Only the first line is used,
            ' because the whole configuration sits on that one line. An empty file gives Nothing,
            ' InStr returns 0, and the error path is taken.
            sr = New System.IO.StreamReader(inspect_config_path, System.Text.Encoding.Default)
            filedata = sr.ReadLine
            sr.Close()

            ' The text before the first comma is taken as the field. For "2,COM3,..." InStr gives
            ' 2, so Mid(filedata, 1, 1) returns "2" and selects rdbProduct1.
            DevNum = Mid(filedata, 1, InStr(filedata, ",") - 1)
            If DevNum = "1" Then
                rdbIQC.Checked = True
            ElseIf DevNum = "2" Then
                rdbProduct1.Checked = True
            ElseIf DevNum = "3" Then
                rdbProduct2.Checked = True
            ElseIf DevNum = "4" Then
                rdbProduct3.Checked = True
            Else
                ' Any first field other than 1 to 4 sets DevNum to 0 and leaves all four device
                ' radio buttons as they were.
                DevNum = 0
            End If
            ' The consumed field and its comma are dropped. In the "2,COM3,..." example Mid starts
            ' at position 3, leaving "COM3,...". Every later read repeats this take-then-drop
            ' pair, so adding or removing a field shifts every field after it.
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            cboComPort.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            ' Set before rdbCmat_10 below, whose handler opens this port.
            ParaComport = cboComPort.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            ' The scope ID text is kept here and later spliced into ParaScopeID.
            Me.txbScopeID.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbMeasureDelay.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            Me.txbTimeout.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbOntime.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            Me.txbProMax.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbProTyp.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbProMin.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            Me.txbLuxMax.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbLuxTyp.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbLuxMin.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            Me.txbEyeMax.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbEyeTyp.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbEyeMin.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            ' Indices 0 to RELAY_NUM.RL10 exist, and slot 0 holds "N/A".
            ReDim RELAY_C(RELAY_NUM.RL10)
            RELAY_C(0) = "N/A"
            ' Each relay label goes both into its text box and into RELAY_C at the same index.
            ' That keeps RELAY_C(n) equal to the text of txbRelay n for n from 1 to 10.
            Me.txbRelay1.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            RELAY_C(1) = txbRelay1.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbRelay2.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            RELAY_C(2) = txbRelay2.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbRelay3.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            RELAY_C(3) = txbRelay3.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbRelay4.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            RELAY_C(4) = txbRelay4.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbRelay5.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            RELAY_C(5) = txbRelay5.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbRelay6.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            RELAY_C(6) = txbRelay6.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbRelay7.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            RELAY_C(7) = txbRelay7.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbRelay8.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            RELAY_C(8) = txbRelay8.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbRelay9.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            RELAY_C(9) = txbRelay9.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbRelay10.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            RELAY_C(10) = txbRelay10.Text
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            ' The horizontal and vertical scale and position fields come next, in the order
            ' HSCALE, HPOS, VSCALE, VPOS.
            Me.txbHSCALE.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbHPOS.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            Me.txbVSCALE.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbVPOS.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            ' The mode field selects one of three radio buttons. Any other text, including an
            ' empty field, matches no Case and leaves the current selection unchanged.
            Select Case Mid(filedata, 1, InStr(filedata, ",") - 1)
                Case "AVG"
                    rdbAvg.Checked = True
                Case "MAX"
                    rdbMax.Checked = True
                Case "TOP"
                    rdbTop.Checked = True
            End Select
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            txbErrorFactor.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            txbOffsetValue.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            txbStartWaitDelay.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            txbWaitDelay.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            txbValueError.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            txbIQC_DummyShotCnt.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            txbMotorOnTime.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            ' These nine K-prefixed limits follow the same PRO, LUX, EYE order as the first set,
            ' each read as max, typ, min.
            Me.txbKProMax.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbKProTyp.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbKProMin.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            Me.txbKLuxMax.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbKLuxTyp.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbKLuxMin.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            Me.txbKEyeMax.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbKEyeTyp.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            Me.txbKEyeMin.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            ' A string is converted implicitly to the NumericUpDown's Decimal Value. A non-numeric
            ' value, or one outside the control's Minimum to Maximum, throws and sends control to
            ' NO_INI_DATA.
            nudmat_1.Value = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            nudmat_2.Value = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            nudmat_3.Value = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            nudmat_4.Value = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))
            nudmat_5.Value = Mid(filedata, 1, InStr(filedata, ",") - 1)
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            ' The last two fields may have no trailing comma. If a comma remains, Split yields
            ' more than one part, so UBound is above 0 and only the text before it is used;
            ' otherwise the whole remainder is the value. The string is converted to Boolean, so
            ' "True" or "False" is expected.
            If UBound(Split(filedata, ",")) > 0 Then
                rdbCmat_10.Checked = Mid(filedata, 1, InStr(filedata, ",") - 1)
            Else
                rdbCmat_10.Checked = filedata
            End If
            filedata = Mid(filedata, InStr(filedata, ",") + 1, Len(filedata))

            If UBound(Split(filedata, ",")) > 0 Then
                txbMinValue.Text = Mid(filedata, 1, InStr(filedata, ",") - 1)
            Else
                txbMinValue.Text = filedata
            End If

            ' Builds a VISA-style resource string, with the scope ID from the file placed as the
            ' third "::"-separated field.
            ParaScopeID = "USB0::0x2A8D::" & txbScopeID.Text & "::0::INSTR"

            ' rdbCmat_5 is always set to the opposite of rdbCmat_10, so exactly one of the two
            ' relay modes is active after loading.
            If rdbCmat_10.Checked = True Then
                rdbCmat_5.Checked = False
            Else
                rdbCmat_5.Checked = True
            End If

            ' MeasureRelays is 1-based and slot 0 is left unset. In 5-relay mode, slots 1 to 5
            ' hold the relay numbers chosen in nudmat_1 to nudmat_5. Otherwise each slot i holds i
            ' for i from 1 to RELAY_NUM.RL10. For example, nudmat values 2, 4, 6, 8, 10 give
            ' MeasureRelays(3) = 6.
            If rdbCmat_5.Checked = True Then
                ReDim MeasureRelays(5)
                MeasureRelays(1) = nudmat_1.Value
                MeasureRelays(2) = nudmat_2.Value
                MeasureRelays(3) = nudmat_3.Value
                MeasureRelays(4) = nudmat_4.Value
                MeasureRelays(5) = nudmat_5.Value
            Else
                ReDim MeasureRelays(RELAY_NUM.RL10)
                For i As Integer = 1 To RELAY_NUM.RL10
                    MeasureRelays(i) = i
                Next
            End If

            ' Each relay's label text is copied to both its IQC and its PD1 count label. Refresh
            ' repaints each label at once instead of waiting for the next paint cycle.
            lblR1CntIQC.Text = txbRelay1.Text
            lblR1CntPD1.Text = txbRelay1.Text
            lblR1CntIQC.Refresh()
            lblR1CntPD1.Refresh()

            lblR2CntIQC.Text = txbRelay2.Text
            lblR2CntPD1.Text = txbRelay2.Text
            lblR2CntIQC.Refresh()
            lblR2CntPD1.Refresh()

            lblR3CntIQC.Text = txbRelay3.Text
            lblR3CntPD1.Text = txbRelay3.Text
            lblR3CntIQC.Refresh()
            lblR3CntPD1.Refresh()

            lblR4CntIQC.Text = txbRelay4.Text
            lblR4CntPD1.Text = txbRelay4.Text
            lblR4CntIQC.Refresh()
            lblR4CntPD1.Refresh()

            lblR5CntIQC.Text = txbRelay5.Text
            lblR5CntPD1.Text = txbRelay5.Text
            lblR5CntIQC.Refresh()
            lblR5CntPD1.Refresh()

            lblR6CntIQC.Text = txbRelay6.Text
            lblR6CntPD1.Text = txbRelay6.Text
            lblR6CntIQC.Refresh()
            lblR6CntPD1.Refresh()

            lblR7CntIQC.Text = txbRelay7.Text
            lblR7CntPD1.Text = txbRelay7.Text
            lblR7CntIQC.Refresh()
            lblR7CntPD1.Refresh()

            lblR8CntIQC.Text = txbRelay8.Text
            lblR8CntPD1.Text = txbRelay8.Text
            lblR8CntIQC.Refresh()
            lblR8CntPD1.Refresh()

            lblR9CntIQC.Text = txbRelay9.Text
            lblR9CntPD1.Text = txbRelay9.Text
            lblR9CntIQC.Refresh()
            lblR9CntPD1.Refresh()

            lblR10CntIQC.Text = txbRelay10.Text
            lblR10CntPD1.Text = txbRelay10.Text
            lblR10CntIQC.Refresh()
            lblR10CntPD1.Refresh()

            ' These arrays store references to existing text boxes, so code can update a count by
            ' index; for example, txbIQC_RCnt(3).Text changes txbR3CntIQC on the form. Index 0 is
            ' not assigned, and each array must already be sized to hold the highest index used
            ' here.
            txbIQC_GCnt(1) = txbProCnt
            txbIQC_GCnt(2) = txbLuxCnt
            txbIQC_GCnt(3) = txbEyeCnt

            txbIQC_RCnt(1) = txbR1CntIQC
            txbIQC_RCnt(2) = txbR2CntIQC
            txbIQC_RCnt(3) = txbR3CntIQC
            txbIQC_RCnt(4) = txbR4CntIQC
            txbIQC_RCnt(5) = txbR5CntIQC
            txbIQC_RCnt(6) = txbR6CntIQC
            txbIQC_RCnt(7) = txbR7CntIQC
            txbIQC_RCnt(8) = txbR8CntIQC
            txbIQC_RCnt(9) = txbR9CntIQC
            txbIQC_RCnt(10) = txbR10CntIQC


            txbPD1_GCnt(1) = txbProCntPD1
            txbPD1_GCnt(2) = txbLuxCntPD1
            txbPD1_GCnt(3) = txbEyeCntPD1
            ' The PD1 grade array has a fourth entry, the max count box, which the IQC and PD3
            ' grade arrays do not set.
            txbPD1_GCnt(4) = txbMaxCntPD1

            txbPD1_RCnt(1) = txbR1CntPD1
            txbPD1_RCnt(2) = txbR2CntPD1
            txbPD1_RCnt(3) = txbR3CntPD1
            txbPD1_RCnt(4) = txbR4CntPD1
            txbPD1_RCnt(5) = txbR5CntPD1
            txbPD1_RCnt(6) = txbR6CntPD1
            txbPD1_RCnt(7) = txbR7CntPD1
            txbPD1_RCnt(8) = txbR8CntPD1
            txbPD1_RCnt(9) = txbR9CntPD1
            txbPD1_RCnt(10) = txbR10CntPD1

            ' The PD3 arrays point at generically named text boxes whose index-to-box mapping is
            ' not sequential. When the layout changes, this mapping must be kept in step with the
            ' form.
            txbPD3_GCnt(1) = TextBox14
            txbPD3_GCnt(2) = TextBox16
            txbPD3_GCnt(3) = TextBox15

            txbPD3_RCnt(1) = TextBox11
            txbPD3_RCnt(2) = TextBox8
            txbPD3_RCnt(3) = TextBox17
            txbPD3_RCnt(4) = TextBox9
            txbPD3_RCnt(5) = TextBox10
            txbPD3_RCnt(6) = TextBox3
            txbPD3_RCnt(7) = TextBox7
            txbPD3_RCnt(8) = TextBox6
            txbPD3_RCnt(9) = TextBox5
            txbPD3_RCnt(10) = TextBox4

            ' Items.Add appends to the list, so calling Read_ini again without clearing cboGrade
            ' and cboCapacitor would add duplicate entries.
            cboGrade.Items.Add("PRO")
            cboGrade.Items.Add("LUX")
            cboGrade.Items.Add("EYE")

            ' The capacitor list is built from the relay labels in relay order 1 to 10, so list
            ' position k corresponds to relay k+1.
            cboCapacitor.Items.Add(txbRelay1.Text)
            cboCapacitor.Items.Add(txbRelay2.Text)
            cboCapacitor.Items.Add(txbRelay3.Text)
            cboCapacitor.Items.Add(txbRelay4.Text)
            cboCapacitor.Items.Add(txbRelay5.Text)
            cboCapacitor.Items.Add(txbRelay6.Text)
            cboCapacitor.Items.Add(txbRelay7.Text)
            cboCapacitor.Items.Add(txbRelay8.Text)
            cboCapacitor.Items.Add(txbRelay9.Text)
            cboCapacitor.Items.Add(txbRelay10.Text)

            ' In the cart type names, index 0 is the idle entry. The tens digit gives the group (1
            ' for PRO, 2 for LUX) and the units digit gives face (1) or eye (2); for example,
            ' index 22 is "LUX EYE".
            CartTypeName(0) = "입력 대기"
            CartTypeName(11) = "PRO FACE"
            CartTypeName(12) = "PRO EYE"

            CartTypeName(21) = "LUX FACE"
            CartTypeName(22) = "LUX EYE"

            Return True
        Else
            ' The missing-file path shows a critical message and then the login dialog. Read_ini
            ' still returns False after setup is opened, so the caller must not assume the
            ' settings were loaded.
            MsgBox("검사기 정보가 없습니다." & vbCrLf & "검사기 설정을 진행하세요.", MsgBoxStyle.Critical, "WELNODEX T/D Selecter Tester Manager")

            frmLogin.ShowDialog()

            ' EnableSetup is checked after the modal login dialog closes. If it is not True, End
            ' stops the whole application at once, with no further form events.
            If EnableSetup = True Then
                loadSetupWindows()
            Else
                MsgBox("권한이 있는지 확인하세요.")
                End
            End If

            ' The flag is cleared after use so a later check does not see it still set.
            EnableSetup = False

            Return False
        End If

' Reached only through the On Error jump, because both branches above return first. Its prompt and
' login flow are the same as the missing-file path, differing only in the message text.
NO_INI_DATA:

        MsgBox("검사기 정보가 일치하지 않습니다." & vbCrLf & "검사기 설정을 재설정 해주세요.", MsgBoxStyle.Critical, "WELNODEX T/D Selecter Tester Manager")

        frmLogin.ShowDialog()

        ' The same login check applies here: setup opens only when EnableSetup is True; otherwise
        ' the application ends.
        If EnableSetup = True Then
            loadSetupWindows()
        Else
            MsgBox("권한이 있는지 확인하세요.")
            End
        End If

        EnableSetup = False

        ' Returns False even when the setup window was opened, so the caller treats the settings
        ' as not loaded.
        Return False
    End Function
End Class
