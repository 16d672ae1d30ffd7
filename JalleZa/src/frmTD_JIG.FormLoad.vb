' Handles the test-jig form's startup and its supporting I/O. On load it reads the saved settings,
' sizes the form, and picks one of four station layouts from DevNum. The IQC and second-product
' stations then open the serial port and the VISA oscilloscope. Settings are written back as
' single-line comma files under Config, and results are appended to one CSV per day under LogData.
' cmdDisplay is the shared log sink, and DevNum decides which text box, if any, shows its lines.
' Scope traffic goes through DoCommand and DoQueryString, and each call drains the instrument
' error queue before returning.
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    Private Sub Save_ini(ByVal SaveType As Boolean)
        ' Any failure below, such as folder creation, delete or write, jumps to the single message
        ' box, so the caller gets no result back.
        On Error GoTo exit_sub_error
        Dim IniFilePath As String = System.AppDomain.CurrentDomain.BaseDirectory & "\Config"
        Dim Msg As String
        ' Dir returns an empty string when the Config folder is missing, so it is created on first
        ' save.
        If Dir(IniFilePath, FileAttribute.Directory) = "" Then
            MkDir(IniFilePath)
        End If
        Dim strFile As String
        Dim writer As System.IO.StreamWriter 'streamwriter
        ' True writes the six printer fields; False writes the full tester configuration. The
        ' field order is the file format, so whatever reads these files back must split them in
        ' the same order.
        If SaveType = True Then
            strFile = IniFilePath & "\TD_Select_Printer_Config.ini"
            Msg = _
         txbPrintApply.Text & "," & _
         txbLabel1.Text & "," & txbCode1.Text & "," & txbText1.Text & "," & _
         nudPrintCount.Value & "," & ckbWarPnt.Checked
        Else
            strFile = IniFilePath & "\TD_Select_Config.ini"
            ' If no station radio is checked, DevNum keeps its previous value and that value is
            ' saved.
            If rdbIQC.Checked = True Then
                DevNum = 1
            ElseIf rdbProduct1.Checked = True Then
                DevNum = 2
            ElseIf rdbProduct2.Checked = True Then
                DevNum = 3
            ElseIf rdbProduct3.Checked = True Then
                DevNum = 4
            End If
            Dim strFactor As String
            ' The measurement factor falls back to "TOP" whenever neither AVG nor MAX is selected.
            If rdbAvg.Checked = True Then
                strFactor = "AVG"
            ElseIf rdbMax.Checked = True Then
                strFactor = "MAX"
            Else
                strFactor = "TOP"
            End If
            Dim CmatUse As String
            If rdbCmat_10.Checked = True Then
                CmatUse = True
            Else
                CmatUse = False
            End If
            Msg = _
            DevNum & "," & cboComPort.Text & "," & txbScopeID.Text & "," & txbMeasureDelay.Text & "," & txbTimeout.Text & "," & _
            txbOntime.Text & "," & txbProMax.Text & "," & _
            txbProTyp.Text & "," & txbProMin.Text & "," & txbLuxMax.Text & "," & _
            txbLuxTyp.Text & "," & txbLuxMin.Text & "," & txbEyeMax.Text & "," & _
            txbEyeTyp.Text & "," & txbEyeMin.Text & "," & txbRelay1.Text & "," & _
            txbRelay2.Text & "," & txbRelay3.Text & "," & txbRelay4.Text & "," & _
            txbRelay5.Text & "," & txbRelay6.Text & "," & txbRelay7.Text & "," & _
            txbRelay8.Text & "," & txbRelay9.Text & "," & txbRelay10.Text & "," & _
            txbHSCALE.Text & "," & txbHPOS.Text & "," & txbVSCALE.Text & "," & _
            txbVPOS.Text & "," & strFactor & "," & txbErrorFactor.Text & "," & _
            txbOffsetValue.Text & "," & txbStartWaitDelay.Text & "," & _
            txbWaitDelay.Text & "," & txbValueError.Text & "," & _
            txbIQC_DummyShotCnt.Text & "," & txbMotorOnTime.Text & "," & _
            txbKProMax.Text & "," & txbKProTyp.Text & "," & txbKProMin.Text & "," & _
            txbKLuxMax.Text & "," & txbKLuxTyp.Text & "," & txbKLuxMin.Text & "," & _
            txbKEyeMax.Text & "," & txbKEyeTyp.Text & "," & txbKEyeMin.Text & "," & _
            nudmat_1.Text & "," & nudmat_2.Text & "," & nudmat_3.Text & "," & _
            nudmat_4.Text & "," & nudmat_5.Text & "," & CmatUse & "," & _
            txbMinValue.Text
        End If
        ' Deleting first and then opening in append mode leaves each file holding exactly one
        ' line, the latest Msg.
        System.IO.File.Delete(strFile)
        writer = New System.IO.StreamWriter(strFile, True) 'defined strameriter
        writer.Flush()
        writer.WriteLine(Msg)
        writer.Close()
        Exit Sub
exit_sub_error:  'if error then go to..
        MsgBox("Config Save Fail!") 'msgbox error
    End Sub

    Private Sub PrintSaveData()
        ' Blank-only fields count as empty. Nothing is saved until all four printer fields hold
        ' text.
        If txbLabel1.Text.Replace(" ", "") = "" Or txbCode1.Text.Replace(" ", "") = "" Or
            txbPrintApply.Text.Replace(" ", "") = "" Or txbText1.Text.Replace(" ", "") = "" Then
            MsgBox("바코드 인쇄 프린터 설정란에 빈 칸이 존재합니다. 빈 칸을 채워주십시오.", MsgBoxStyle.Exclamation)
        Else
            ' True selects the printer file branch of Save_ini.
            Save_ini(True)
        End If
    End Sub

    Private Sub Save_CSV(ByVal SaveData As String)
        Dim HeadMsg As String = ""
        Dim CheckFileHeaderFlage As Boolean = True
        Dim SaveFileName As String

        Dim strYear As String
        Dim strMonth As String
        Dim strDay As String
        Dim tmpSaveFilePath As String
        Dim WriteObject As System.IO.StreamWriter
        ' Errors from this point on, including folder or file access problems, end at the "Logdata
        ' save fail!" message, and the row is not written.
        On Error GoTo exit_sub_error

        strYear = Year(Now)
        strMonth = Month(Now)
        strDay = DateAndTime.Day(Now)
        tmpSaveFilePath = System.AppDomain.CurrentDomain.BaseDirectory
        ' DevNum picks the station subfolder and the header columns. For DevNum 3, HeadMsg stays
        ' empty, so a new file for that station starts with a blank line.
        If DevNum = 1 Then
            tmpSaveFilePath = tmpSaveFilePath & "LogData\IQC"
            HeadMsg = "Date,Time,TD_SN,TestStep,Ok_Ng,Grade,C_Value,Current,RL1_Value,RL2_Value,RL3_Value,RL4_Value" +
                ",RL5_Value,RL6_Value,RL7_Value,RL8_Value,RL9_Value,RL10_Value,TD_IN_DATE,TD_Frequency,TD_Impedance,TD_Capacitance,TD_Resistance" +
                ",Total_Count,OK_Count,NG_Count,PRO_Count,LUX_Count,EYE_Count,RL1_Count,RL2_Count,RL3_Count,RL4_Count" +
                ",RL5_Count,RL6_Count,RL7_Count,RL8_Count,RL9_Count,RL10_Count,ReTotal_Count,ReOk_Count,ReNg_Count"
        ElseIf DevNum = 2 Then
            tmpSaveFilePath = tmpSaveFilePath & "LogData\PD1"
            HeadMsg = "Date,Time,TD_SN,TestStep,TD_DATE,TD_Frequency,TD_Impedance,TD_Capacitance,TD_Resistance,Grade,C_Value" +
                ",Total_Count,OK_Count,NG_Count,PRO_Count,LUX_Count,EYE_Count,RL1_Count,RL2_Count,RL3_Count,RL4_Count" +
                ",RL5_Count,RL6_Count,RL7_Count,RL8_Count,RL9_Count,RL10_Count"
        ElseIf DevNum = 3 Then
            tmpSaveFilePath = tmpSaveFilePath & "LogData\PD2"
        ElseIf DevNum = 4 Then
            tmpSaveFilePath = tmpSaveFilePath & "LogData\PD3"
            HeadMsg = "Date,Time,Total_Count,OK_Count,NG_Count,PRO_Count,LUX_Count,EYE_Count,RL1_Count,RL2_Count,RL3_Count,RL4_Count,RL5_Count,RL6_Count,RL7_Count,RL8_Count,RL9_Count,RL10_Count"
        End If
        ' Only the last folder level is created here. The LogData parent is not created by this
        ' method.
        If Dir(tmpSaveFilePath, FileAttribute.Directory) = "" Then
            MkDir(tmpSaveFilePath)
        End If

        ' One file per day. Month and day are not zero-padded, so the seventh day of the third
        ' month gives a name ending "_3_7.csv".
        SaveFileName = tmpSaveFilePath & "\" & Year(Now) & "_" & Month(Now) & "_" & DateAndTime.Day(Now) & ".csv"

        ' The header is written only when the day's file is new, and later calls just append
        ' SaveData.
        If System.IO.File.Exists(SaveFileName) = True Then
            WriteObject = New System.IO.StreamWriter(SaveFileName, True) 'defined strameriter
            WriteObject.WriteLine(SaveData)
        Else
            WriteObject = New System.IO.StreamWriter(SaveFileName, True) 'defined strameriter
            WriteObject.WriteLine(HeadMsg)
            WriteObject.WriteLine(SaveData)
        End If
        WriteObject.Close()

        Exit Sub
exit_sub_error:  'if error then go to..
        MsgBox("Logdata save fail!") 'msgbox error
    End Sub

    ''' <summary>
    ''' Adds the current date and time to each line. Only the IQC station (DevNum 1) and the DevNum
    ''' 3 station have a log box, so messages on stations 2 and 4 are dropped.
    ''' </summary>
    Sub cmdDisplay(ByVal strDisp As String)
        Dim MsgStr As String
        MsgStr = Today & " " & TimeOfDay & " " & strDisp & vbCrLf

        If DevNum = 1 Then
            txbCmdWindow.AppendText(MsgStr)
            txbCmdWindow.Refresh()
        ElseIf DevNum = 3 Then
            txbCmdWindowP2.AppendText(MsgStr)
            txbCmdWindowP2.Refresh()
        Else
        End If
    End Sub

    Private Sub FormLoadInfo()
        Dim inputWidth As Integer
        Dim inputHeight As Integer
        Me.Hide()
        inputWidth = Me.Width
        inputHeight = Me.Height
        ' The current size is kept only when it is under both limits. For example, 1200×700 fails
        ' the width test, so the form is reset to 1040×784.
        If inputWidth < 1100 And inputHeight < 800 Then
            Me.Width = inputWidth
            Me.Height = inputHeight
        Else
            Me.Width = 1040
            Me.Height = 784
        End If
        ' Each panel and control is repainted right after Show so the form is fully drawn before
        ' the start message is logged.
        Me.Show()
        Me.Refresh()
        gpbTime.Refresh()
        lblTime.Refresh()
        gpbConfig.Refresh()
        chbUseBarcode.Refresh()
        chbAutoMeasure.Refresh()
        btnSetup.Refresh()
        btnExit.Refresh()
        gpbSpec.Refresh()
        txbPV_SN.Refresh()
        lblPV_SN.Refresh()
        txbPV_Date.Refresh()
        lblPV_Date.Refresh()
        txbPV_Freq.Refresh()
        lblPV_Freq.Refresh()
        txbPV_Z.Refresh()
        lblPV_Z.Refresh()
        txbPV_C.Refresh()
        lblPV_C.Refresh()
        txbPV_R.Refresh()
        lblPV_R.Refresh()
        cmdDisplay("WELNODEX T/D Select JIG Start!")
    End Sub

    Private Sub loadSetupWindows()
        ' Enlarges the form to make room for the setup panel. EnableSetup tells runTimeTimer_Tick
        ' to stop pulling focus to the DevNum 3 command box while setup is open.
        Size = New System.Drawing.Size(1500, 880)
        EnableSetup = True
        gpbSetupWindow.Visible = True
        gpbSetupWindow.Location = New System.Drawing.Size(1, 9)
        gpbSetupWindow.Size = New System.Drawing.Size(1475, 800)
        DefaultTextColor()
    End Sub

    Private Function ParametarLoad() As Boolean

        ' The printer settings are read but their result is ignored. Only Read_ini decides whether
        ' startup goes on.
        Call Print_Read_ini()
        If Read_ini() = False Then Return False

        Return True
    End Function

    Private Sub LoadComportName()
        Try
            Dim PortNames() As String
            Dim i As Integer
            cboComPort.Items.Clear()
            PortNames = SerialPort.GetPortNames
            ' The loop runs from 1 to Length and indexes with i - 1, so every port name from
            ' GetPortNames is added. With no ports, the list stays empty.
            For i = 1 To PortNames.Length '포트의 갯수만큼 루트를 실행합니다.
                cboComPort.Items.Add(PortNames(i - 1)) '콤보박스에 value(0~length-1)만큼 포트명들을 추가합니다.
            Next
            ' Sets placeholder text rather than choosing a port, so the user has to pick one
            ' before ComportSetup can use it.
            cboComPort.Text = "PRESS!"
        Catch ex As Exception
            MsgBox("COM 포트 에러" & vbCrLf, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "WELNODEX T/D Selecter Tester Manager")
            ckbSerialUse.Checked = False
        End Try
    End Sub

    Private Sub OpenSerial()
        Try
            ' The port name comes from the loaded ParaComport, not from the combo box. The port is
            ' set up only when it is not already open, so calling this again does not reopen it.
            If ParaComport <> "" Then
                If (cmdSerialPort.IsOpen = False) Then
                    With cmdSerialPort
                        .PortName = ParaComport
                        ' 230400 baud, 8 data bits, no parity, one stop bit and no handshake.
                        ' ComportSetup repeats these values and the two must agree.
                        .BaudRate = 230400
                        .DataBits = 8 '8비트 설정
                        .Parity = Parity.None 'Parity없음
                        .StopBits = StopBits.One '스탑비트는1(without 전송규약추가) '(핸드쉐이크 체크시 2로 설정)
                        .Handshake = Handshake.None
                    End With
                    cmdSerialPort.Open() '포트오픈
                    cmdDisplay("Open comport complete!")
                End If
            Else
                MsgBox("시리얼포트를 설정해주세요!" & vbCrLf, MsgBoxStyle.Critical, "WELNODEX T/D Selecter Tester Manager")
                ' Clearing the serial-use checkbox records that no port is open, whether the port
                ' name is empty or opening fails.
                ckbSerialUse.Checked = False
            End If
        Catch ex As Exception
            MsgBox("COM 포트 에러" & vbCrLf, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "WELNODEX T/D Selecter Tester Manager")
            ckbSerialUse.Checked = False
        End Try
    End Sub

    Private Sub loadIQCWindows()
        gpbIQC.Visible = True
        gpbProduct1.Visible = False
        gpbProduct2.Visible = False
        gpbProduct4.Visible = False
        gpbIQC.Refresh()
        Text = Title_Text & " (T/D 수입 검사 공정)"
        ' Each station panel is placed at the same spot, (2,230), just below the shared header
        ' controls.
        gpbIQC.Location = New System.Drawing.Size(2, 230)
        gpbIQC.Size = New System.Drawing.Size(1020, 514)
        gpbIQC.Refresh()
        chbUseBarcode.Checked = True
        chbUseBarcode.Enabled = True
        chbUseBarcode.Refresh()
        chbAutoMeasure.Checked = True
        chbAutoMeasure.Enabled = True
        chbUseBarcode.Refresh()
        ' The run button starts disabled, and barcode input and auto-measure are switched on so a
        ' scanned serial number can start the test.
        btnRunIQC.Enabled = False
        btnRunIQC.Refresh()
        txbPV_SN.Focus()
        showCmdWindow()
    End Sub

    Private Sub loadProduct1Windows()
        gpbIQC.Visible = False
        gpbProduct1.Visible = True
        gpbProduct2.Visible = False
        gpbProduct4.Visible = False
        Text = Title_Text & " (캐패시터 값 확인 및 C/T 주파수입력 공정)"
        gpbProduct1.Location = New System.Drawing.Size(2, 230)
        gpbProduct1.Size = New System.Drawing.Size(1020, 513)
        gpbProduct1.Refresh()
        ' The serial-number box is moved and resized for this layout. The grade, capacitor and
        ' cartridge labels are lined up in one column at x = 406.
        txbPV_SN.Location = New System.Drawing.Size(123, 30)
        txbPV_SN.Size = New System.Drawing.Size(364, 76)
        txbPV_SN.Refresh()
        lblGradePD1.Location = New System.Drawing.Size(202, 29)
        txbGradePD1.Location = New System.Drawing.Size(406, 14)
        lblCapacitorPD1.Location = New System.Drawing.Size(202, 136)
        txbCapacitorPD1.Location = New System.Drawing.Size(406, 121)
        lblCartridgePD1.Location = New System.Drawing.Size(145, 243)
        txbCartridgePD1.Location = New System.Drawing.Size(406, 228)
        lblGradePD1.Refresh()
        txbGradePD1.Refresh()
        lblCapacitorPD1.Refresh()
        txbCapacitorPD1.Refresh()
        lblCartridgePD1.Refresh()
        txbCartridgePD1.Refresh()
        gpbCheckGrade.Refresh()
        chbUseBarcode.Checked = True
        chbUseBarcode.Enabled = True
        chbAutoMeasure.Checked = True
        chbAutoMeasure.Enabled = True
        btnRunPD1.Enabled = False
        txbPV_SN.Focus()
    End Sub

    Private Sub loadProduct2Windows()
        gpbIQC.Visible = False
        gpbProduct1.Visible = False
        gpbProduct2.Visible = True
        gpbProduct3.Visible = False
        gpbProduct4.Visible = False
        gpbProduct2.Refresh()
        Text = Title_Text & " (카트리지 조립 후 성능검사 공정)"
        ' This station works without a barcode, so barcode input is switched off and locked, and
        ' the serial box shows a waiting text.
        chbUseBarcode.Checked = False
        chbUseBarcode.Enabled = False
        chbUseBarcode.Refresh()
        chbAutoMeasure.Checked = True
        chbAutoMeasure.Enabled = True
        chbAutoMeasure.Refresh()
        gpbProduct2.Location = New System.Drawing.Size(2, 230)
        gpbProduct2.Size = New System.Drawing.Size(1018, 513)
        gpbProduct2.Refresh()
        btnRunPD2.Enabled = False
        btnRunPD2.Refresh()
        txbPV_SN.Clear()
        txbPV_SN.AppendText("대기중")
        txbPV_SN.Refresh()
        txbCmdWindowP2.Focus()
        txbCmdWindowP2.Refresh()

        ' DispToggle lets runTimeTimer_Tick blink the serial box and keep focus on txbCmdWindowP2.
        DispToggle = True
        cmdRunTimer.Enabled = True
    End Sub

    Private Sub initCartInfo()
        Dim Msg As String
        Try
            rdbFace.Checked = True
            rdbMode1.Checked = True
            ' A True result from setOnTime is treated as failure and shown to the user. Any
            ' exception here is swallowed, and form loading goes on.
            If setOnTime(txbMotorOnTime.Text) Then
                Msg = "AMP 정보 초기화 실패."
                MsgBox(Msg)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub loadProduct3Windows()
        gpbIQC.Visible = False
        gpbProduct1.Visible = False
        gpbProduct2.Visible = False
        gpbProduct3.Visible = True
        gpbProduct4.Visible = False
        gpbProductDotMeasure.Visible = False
        Text = Title_Text & " (도트 검사 공정)"
        gpbProduct3.Location = New System.Drawing.Size(2, 230)
        gpbProduct3.Size = New System.Drawing.Size(1018, 513)
        gpbProduct3.Refresh()
        lblGradePD3.Location = New System.Drawing.Size(202, 35)
        lblGradePD3.Size = New System.Drawing.Size(147, 77)
        lblGradePD3.Refresh()
        txbGradePD3.Location = New System.Drawing.Size(406, 25)
        txbGradePD3.Size = New System.Drawing.Size(384, 95)
        txbGradePD3.Refresh()
        lblCapacitorPD3.Location = New System.Drawing.Size(202, 145)
        lblCapacitorPD3.Size = New System.Drawing.Size(148, 77)
        lblCapacitorPD3.Refresh()
        txbCapacitorPD3.Location = New System.Drawing.Size(406, 135)
        txbCapacitorPD3.Size = New System.Drawing.Size(384, 95)
        txbCapacitorPD3.Refresh()
        ' The capacitor selection label and panel are hidden in this layout.
        lblCapSelectPD3.Visible = False
        pnlCapSelectPD3.Visible = False
    End Sub

    Private Sub initDevice()
        cmdDisplay("Load Tester Parameter Complete!")
        lblTime.Text = Now
        ' The setup runs in a fixed order for each DevNum: lay out the window, load the day's
        ' counts, fill the text, then open hardware. An early Exit Sub skips the rest, including
        ' the final "complete" log line.
        If DevNum = 1 Then
            ckbPlay.Text = "신규측정방식"
            ckbPlay.Checked = True
            ckbSerialUse.Visible = False
            loadIQCWindows()
            ' True from LoadRegIQC is treated as failure. The serial port and scope are then never
            ' opened for this session.
            If LoadRegIQC() Then
                cmdDisplay(Err.Description)
                cmdDisplay("Today's measure count data check fail!")
                Exit Sub
            End If
            LoadTextIQC()
            SetDefaultText()
            cmdDisplay("Today's measure count data check complete!")
            OpenSerial()
            initScope()
        ElseIf DevNum = 2 Then
            ckbPlay.Text = "MAXIMUM"
            ckbPlay.Checked = True
            ckbSerialUse.Visible = True
            loadProduct1Windows()
            ' This station opens no serial port here. Counts are reset before the saved and local
            ' counts are loaded, and either load returning True stops the setup.
            OkNgTestStepSet()
            ResetRegMesPD1()
            If LoadRegPD1() Then
                Exit Sub
            End If

            If LoadLocalCount() Then
                Exit Sub
            End If
            LoadTextPDLocal1()
            SetDefaultText()
            gradeReset()
        ElseIf DevNum = 3 Then
            loadProduct2Windows()
            txbCmdWindowP2.Focus()
            OpenSerial()
            initScope()
        ElseIf DevNum = 4 Then
            loadProduct3Windows()
            OpenSerial()
            initCartInfo()
            ' A failed count load for station 4 only shows a message. The serial port and
            ' cartridge setup above have already run.
            If LoadRegPD4() Then
                MsgBox("Today's dot measure count data check fail!")
            Else
                LoadTextPD4()
            End If
        End If
        cmdDisplay("Load Windows Form Complete!")
    End Sub

    Private Sub frmTD_JIG_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' The port is closed only when the serial button caption shows the close state.
            ' exit_Process runs even if closing throws.
            If Me.cmdSerial.Text = "닫기" Then cmdSerialPort.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        exit_Process()
    End Sub

    Private Sub frmTD_JIG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Title_Text keeps this base caption, and each station layout adds its own suffix to
            ' it.
            Text = "WELNODEX T/D MEASURING INSTRUMENT Ver2.4.2"
            Title_Text = Text
            ' Default text is set before the parameters load. FormLoadInfo and initDevice run only
            ' when ParametarLoad succeeds.
            SetDefaultText()
            If ParametarLoad() Then
                FormLoadInfo()
                initDevice()
            End If

            ' If the MQTT settings fail to load, the broker, topic and start flag are cleared.
            ' Otherwise mqttStart follows frmLogin.mqttConnect.
            If frmMqtt.loadMqtt() = False Then '//mqtt 설정정보 불러오기...
                frmMqtt.txbMqttAd.Text = String.Empty
                frmMqtt.txbMqttTp.Text = String.Empty
                mqttBroker = String.Empty
                mqttTopic = String.Empty
                frmLogin.mqttStart = False
            Else
                If frmLogin.mqttConnect = True Then frmLogin.mqttStart = True Else _
                frmLogin.mqttStart = False
            End If

        Catch ex As Exception
            ' Exceptions from anywhere in loading end here. The message appears only on stations
            ' that have a log box.
            cmdDisplay("Form Load Error!")
        End Try

    End Sub

    Public Sub initScope()
        On Error GoTo exit_error
        ' An empty scope ID skips VISA completely, so myScope stays unset and later scope calls
        ' fail into their error handlers.
        If ParaScopeID <> "" Then
            myMgr = New Ivi.Visa.Interop.ResourceManager
            myScope = New Ivi.Visa.Interop.FormattedIO488

            ' The resource is opened without a lock and with a 2000 ms open timeout. Clear resets
            ' the instrument's I/O buffers before any command is sent.
            myScope.IO = CType(myMgr.Open(ParaScopeID, _
                                        Ivi.Visa.Interop.AccessMode.NO_LOCK, 2000, ""), Ivi.Visa.Interop.IMessage)
            myScope.IO.Clear()

            ' Set the IO timeout to 10 seconds
            myScope.IO.Timeout = 10000

            ' The timeout must be set first, because Initialize queries the instrument right away.
            Initialize()
            cmdDisplay("Open Scope device complete!")
        Else
            MsgBox("스코프 ID를 설정해주세요!" & vbCrLf, vbExclamation, "WELNODEX T/D Selecter Tester Manager")
        End If
        Exit Sub
exit_error:
        MsgBox("스코프 설정을 확인해주세요!" & vbCrLf, vbExclamation, "WELNODEX T/D Selecter Tester Manager")
        cmdDisplay("VISA COM Error:" & Err.Description)
    End Sub

    Private Sub Initialize()
        On Error GoTo exit_error

        ' Sets this flag before configuring the scope. Other code reads it.
        flag_readvolttemp = 1

        strQueryResult = DoQueryString("*IDN?")
        Debug.Print("Identification string: " & strQueryResult)

        ' Clear status and preset for setup
        ' -----------------------------------
        DoCommand("*RST")
        ' *RST comes first because it would undo every setting below. *CLS then empties the status
        ' and error queue so CheckInstrumentErrors reports only new errors.
        DoCommand("*CLS")

        DoCommand(":DISPlay:ANNotation 1")
        DoCommand(":DISPlay:ANNotation:Text 'JalroVio Tester'")
        DoCommand(":DISPlay:ANNotation:BACKground TRAN")

        '------------------------------------------------------------
        ' Configure the scope to make measurements on a 500mV signal
        ' connected to channel 1.
        ' -----------------------------------------------------------
        DoCommand(":MEASure:SOURce CHANnel1")
        ' Channel 1 is read in amperes with DC coupling, so the measured values are currents.
        DoCommand(":CHANnel1:UNITs AMPere")
        DoCommand(":CHANnel1:COUPling DC")
        DoCommand(":TRIGger:MODE EDGE")

        ' HRES acquisition is selected, and then the trigger is set to a rising edge at a 0.5
        ' level.
        DoCommand(":ACQuire:TYPE HRES")

        DoCommand(":TRIGger:EDGE:SLOPe POS")
        DoCommand(":TRIGger:EDGE:LEVel 0.5")
        ' With NORMal sweep the scope waits for a real trigger event instead of free-running.
        DoCommand(":TRIGger:SWEep NORMal")
        ' Scale and position are applied last, after the reset and channel setup.
        runScopeScale()
        Exit Sub
exit_error:  'if error then go to..
        cmdDisplay("VISA COM Error:" & Err.Description)
        ' After an error, *CLS is sent to clear the instrument status. It goes through DoCommand,
        ' so a second failure is only logged.
        DoCommand("*CLS")
    End Sub

    ''' <summary>
    ''' Returns "Pass" or "Fail". Each command is followed by an error-queue query, so every command
    ''' costs two instrument round trips.
    ''' </summary>
    Private Function DoCommand(ByVal command As String) As String
        On Error GoTo exit_error

        myScope.WriteString(command, True)
        CheckInstrumentErrors()
        Return "Pass"
exit_error:
        cmdDisplay("ERROR[C]: " & Err.Description)
        Return "Fail"
    End Function

    ''' <summary>
    ''' Returns the instrument's reply, or the literal "Fail" on a VISA error. Callers cannot tell
    ''' that apart from a reply that is the word "Fail".
    ''' </summary>
    Private Function DoQueryString(ByVal query As String) As String
        On Error GoTo exit_error
        Dim outString As String

        myScope.WriteString(query, True)
        outString = myScope.ReadString
        ' if expecting a string in return, query for a string
        CheckInstrumentErrors()
        Return outString
exit_error:
        cmdDisplay("ERROR[Q]: " & Err.Description)
        Return "Fail"
    End Function

    ''' <summary>
    ''' Reads :SYSTem:ERRor? until Val of the reply is 0. Errors are reported as a number first, so
    ''' "0,No error" ends the loop.
    ''' </summary>
    Private Sub CheckInstrumentErrors()
        On Error GoTo exit_error
        Dim strErr As String = ""
        Dim errString As String
        myScope.WriteString(":SYSTem:ERRor?", True)
        errString = myScope.ReadString()
        While (Val(errString) <> 0)
            ' Each loop pass overwrites strErr, so only the last nonzero queue entry is logged.
            strErr = "INST Error: " & errString
            myScope.WriteString(":SYSTem:ERRor?", True)
            errString = myScope.ReadString()
        End While
        If strErr <> "" Then

            cmdDisplay(strErr)
            ' Both VISA buffers are flushed after an error so stale data is not read as the next
            ' reply.
            myScope.FlushWrite(False)
            myScope.FlushRead()
        End If
        Exit Sub
exit_error:
        cmdDisplay("ERROR[E]: " & Err.Description)
        myScope.FlushWrite(False)
        myScope.FlushRead()
    End Sub


    ''' <summary>
    ''' The tick shows the current time. It also swaps the back colour between blue and yellow, so
    ''' the highlighted box blinks at the timer interval.
    ''' </summary>
    Private Sub runTimeTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles runTimeTimer.Tick
        lblTime.Text = Now
        ' Station 2 blinks the cartridge box only while PD1_STATUS is WAIT. Station 3 blinks the
        ' serial box only while DispToggle is set.
        If PD1_STATUS = PD1_ENUM.WAIT And DevNum = 2 Then
            If txbCartridgePD1.BackColor = Color.Blue Then
                txbCartridgePD1.BackColor = Color.Yellow
            Else
                txbCartridgePD1.BackColor = Color.Blue
            End If
            txbCartridgePD1.Refresh()
        ElseIf DevNum = 3 And DispToggle = True Then
            If EnableSetup <> True Then txbCmdWindowP2.Focus()
            If txbPV_SN.BackColor = Color.Blue Then
                txbPV_SN.BackColor = Color.Yellow
            Else
                txbPV_SN.BackColor = Color.Blue
            End If
            txbPV_SN.Refresh()

        End If
    End Sub

    ''' <summary>
    ''' Returns False on success and True on failure, whether the port is closed or an exception is
    ''' thrown.
    ''' </summary>
    Private Function SendData(ByVal SendMessage As String) As Boolean
        Try
            If (cmdSerialPort.IsOpen = True) Then
                ' Both buffers are cleared before sending so an old reply is not mistaken for the
                ' answer to this command.
                cmdSerialPort.DiscardInBuffer()
                cmdSerialPort.DiscardOutBuffer()
                If cmdSerialPort.BytesToRead <> 0 Then
                    MsgBox(cmdSerialPort.BytesToRead)
                    cmdSerialPort.DiscardInBuffer()
                End If
                ' An infinite write timeout means WriteLine blocks until the whole line has been
                ' written.
                cmdSerialPort.WriteTimeout = Threading.Timeout.Infinite
                cmdSerialPort.WriteLine(SendMessage)
                ' CmdTime is reset to 0 and EnableCmdTime is set for each command sent. Other code
                ' uses these two to track the reply.
                CmdTime = 0
                EnableCmdTime = True
            Else
                MsgBox("통신 포트가 열리지 않았습니다.")
                ckbSerialUse.Checked = False
                Return True
            End If
        Catch ex As Exception 'if any error
            Return True
        End Try
        Return False
    End Function


    ''' <summary>
    ''' Applies the same line settings as OpenSerial, but takes the port name from the combo box. It
    ''' does not open the port.
    ''' </summary>
    Private Sub ComportSetup()
        With cmdSerialPort
            .PortName = cboComPort.Text
            .BaudRate = 230400
            .DataBits = 8
            .Parity = Parity.None
            .StopBits = StopBits.One
            .Handshake = Handshake.None
        End With
    End Sub

End Class
