Imports System.IO
Imports System.Threading

' JalleZa station 1 (IQC) against MariaDB, mosquitto, CUPS and the stand-ins. The VISA stand-in's
' reading (VISA_READING) is what every relay measures, so it decides the grade: 1.78 is in the PRO
' window (1.73-1.83), 1.52 in the EYE window (1.51-1.61), 1.95 over them.
Public Class JalleZaIqcTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test reopens the shared form on station 1
    ''' with fresh settings files.
    ''' </summary>
    Private ReadOnly form As Form = Jig.Open(1)
    ''' <summary>
    ''' Uses the format that the IQC_Date column is compared with for the daily count.
    ''' </summary>
    Private ReadOnly today As String = Format(Now, "yyyy-MM-dd")

    Public Sub New()
        ' 1.78 falls in the PRO window, so any test that doesn't set its own reading grades PRO.
        Environment.SetEnvironmentVariable("VISA_READING", "1.78")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("VISA_READING", Nothing)
        ' Restores the two-scan play mode that the one-scan test turns off, because the form
        ' outlives this test instance.
        Run(Sub() CType(Ctl(form, "ckbPlay"), CheckBox).Checked = True)
    End Sub

    Private Function TodaysCount() As Integer
        ' With no row for today the query gives Nothing, which counts as 0, so the day's first
        ' unit still shows as an increase of one.
        Return CInt(If(Jig.Query("SELECT IQC_TotalCnt FROM jomtMES_IQCTbl WHERE IQC_Date = @0", today), 0))
    End Function

    Private Function Stored(column As String, serial As String) As String
        ' The column name is spliced into the SQL text and the serial goes in as parameter @0; a
        ' NULL column gives Nothing.
        Return CStr(Jig.Query("SELECT " & column & " FROM jomtCartridgeTbl WHERE PV_SN = @0", serial))
    End Function

    ' A subscriber on the broker and topic of the settings; its output is the next message.
    Private Function Subscribe() As Process
        ' -C 1 makes mosquitto_sub exit after one message, and -W 60 after 60 seconds without one,
        ' so a ReadToEnd on its output returns.
        Dim info As New ProcessStartInfo("mosquitto_sub", "-h localhost -t " & Jig.Topic & " -C 1 -W 60") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim subscriber As Process = Process.Start(info)
        ' Half a second lets the subscriber connect, because a message published before it
        ' subscribes would not reach it.
        Thread.Sleep(500)
        Return subscriber
    End Function

    <Fact>
    Public Sub TwoScansGradeAPassingUnitAndStoreLogAndPublishIt()
        Dim serial As String = Jig.NewUnit()
        Dim before As Integer = TodaysCount()
        ' With play mode on, the serial scan only loads the unit's data; the frequency 7000 comes
        ' from NewUnit.
        Jig.Scan(serial)
        Assert.Equal("TD 정보 확인", WaitText(form, "txbRun", "TD 정보 확인", 10))
        Assert.Equal("7000", Text(form, "txbPV_Freq"))
        Dim subscriber As Process = Subscribe()
        ' The subscriber is started before the START scan, because that scan tests, stores and
        ' publishes the unit.
        Jig.Scan("[START]")
        Assert.Equal("수량등록완료", WaitText(form, "txbRun", "수량등록완료", 30))
        Assert.Equal({"PRO", "C1"}, {Text(form, "txbGrade"), Text(form, "txbCapacitor")})
        ' 1.78 in the PRO window is stored with step 11, together with the measured current.
        Assert.Equal({"PRO", "11", "1.78"}, {Stored("QC_Grade", serial), Stored("TestStep", serial), Stored("QC_Current", serial)})
        Assert.Equal(before + 1, TodaysCount())
        ' The day's IQC log lines are joined so that Contains searches the text rather than whole
        ' lines.
        Assert.Contains("," & serial & ",11,OK,PRO,C1,1.78,", String.Join(vbLf, Jig.Log("IQC")))
        Dim message As String = subscriber.StandardOutput.ReadToEnd()
        Assert.Contains("{""td_serial"":""" & serial & """}", message)
        Assert.Contains("{""test_result"":""True""}", message)
    End Sub

    <Fact>
    Public Sub OneScanGradesAUnitOverTheWindowAsNgAndPublishesTheFailure()
        ' 1.95 is above the PRO window's top of 1.83; with play mode off, a single serial scan
        ' runs the whole test.
        Environment.SetEnvironmentVariable("VISA_READING", "1.95")
        Run(Sub() CType(Ctl(form, "ckbPlay"), CheckBox).Checked = False)
        Dim serial As String = Jig.NewUnit()
        Dim subscriber As Process = Subscribe()
        Jig.Scan(serial)
        Assert.Equal("수량등록완료", WaitText(form, "txbRun", "수량등록완료", 30))
        Assert.Equal("OVER", Text(form, "txbGrade"))
        ' An NG unit is stored with step 12 instead of 11.
        Assert.Equal({"OVER", "12"}, {Stored("QC_Grade", serial), Stored("TestStep", serial)})
        Assert.Contains("," & serial & ",12,NG,OVER,N/A,", String.Join(vbLf, Jig.Log("IQC")))
        Assert.Contains("{""test_result"":""False""}", subscriber.StandardOutput.ReadToEnd())
    End Sub

    <Fact>
    Public Sub AnUnknownSerialIsRefused()
        ' The row is deleted first so this serial is surely absent, whatever earlier runs left.
        Jig.Query("DELETE FROM jomtCartridgeTbl WHERE PV_SN = 'DIT9999999'")
        Jig.Scan("DIT9999999")
        Assert.Equal("TD 정보 에러", WaitText(form, "txbRun", "TD 정보 에러", 10))
        ' A refused unit leaves the test button disabled.
        Assert.False(Run(Function() Ctl(form, "btnRunIQC").Enabled))
    End Sub

    <Fact>
    Public Sub TheStartScanPrintsTheLabelWhenPrintingIsOn()
        Dim serial As String = Jig.NewUnit()
        ' The PDF printer named in the printer settings is expected to write into the PDF folder
        ' under the user's home.
        Dim pdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Only PDFs written from now on count, so labels from earlier runs are ignored.
        Dim since As DateTime = DateTime.Now
        Run(Sub() CType(Ctl(form, "ckbWarPnt"), CheckBox).Checked = True)
        Jig.Scan(serial)
        WaitText(form, "txbRun", "TD 정보 확인", 10)
        Jig.Scan("[START]")
        WaitText(form, "txbRun", "수량등록완료", 30)
        ' Printing is turned off again because later tests use the same form.
        Run(Sub() CType(Ctl(form, "ckbWarPnt"), CheckBox).Checked = False)
        Dim label As String = ""
        ' Polls up to 60 times at 500 ms, about 30 seconds, reading each new PDF with pdftotext
        ' until one holds this serial.
        For i As Integer = 1 To 60
            Dim pdf As FileInfo = If(Directory.Exists(pdfFolder), New DirectoryInfo(pdfFolder).GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= since).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing Then
                Dim reader As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                label = reader.StandardOutput.ReadToEnd()
                If label.Contains(serial) Then Exit For
            End If
            Thread.Sleep(500)
        Next
        ' The printer settings name the label fields Code and Text, and both carry the serial.
        Assert.Contains("Code: " & serial, label)
        Assert.Contains("Text: " & serial, label)
    End Sub

    <Fact>
    Public Sub CalibrationMeasuresAtTheFixedFrequencyWithoutStoringAnything()
        ' 1.52 lies in the EYE window, 1.51 to 1.61.
        Environment.SetEnvironmentVariable("VISA_READING", "1.52")
        Dim before As Integer = TodaysCount()
        Click(form, "btnCal")
        Assert.Equal("EYE", Text(form, "txbGrade"))
        Assert.Equal({"완료", "N/A"}, {Text(form, "btnRunIQC"), Text(form, "txbPV_Freq")})
        ' Calibration stores nothing: the day's count stays the same and no calibration serial
        ' reaches the IQC log.
        Assert.Equal(before, TodaysCount())
        Assert.DoesNotContain("DITTEST", String.Join(vbLf, Jig.Log("IQC")))
        ' After calibration the button shows its finished caption, and one click returns it to its
        ' start caption.
        Click(form, "btnRunIQC")
        Assert.Equal("검사시작", Text(form, "btnRunIQC"))
    End Sub

    <Fact>
    Public Sub TheDatabaseButtonLoadsTheTypedSerial()
        Dim serial As String = Jig.NewUnit()
        ' With auto measure off, the scan only puts the serial in the box; the database button
        ' then loads NewUnit's frequency, impedance and capacitance.
        Run(Sub() CType(Ctl(form, "chbAutoMeasure"), CheckBox).Checked = False)
        Jig.Scan(serial)
        Click(form, "btnRunIQCDB")
        Assert.Equal({"7000", "52", "1.05"}, {Text(form, "txbPV_Freq"), Text(form, "txbPV_Z"), Text(form, "txbPV_C")})
    End Sub

    <Fact>
    Public Sub AutoAgingRunsTheTestEveryIntervalAndCountsTheShots()
        Run(Sub() CType(Ctl(form, "chbAutoMeasure"), CheckBox).Checked = False)
        SetText(form, "txbPV_Freq", "7000")
        ' An interval of 1 and a shot count reset to 0 let two automatic runs be counted within
        ' the wait.
        SetText(form, "txbAutoInterval", "1")
        SetText(form, "txbShotCnt", "0")
        Click(form, "btnAutoAging")
        Assert.Equal("2", WaitText(form, "txbShotCnt", "2", 30))
        ' A second click stops the automatic runs.
        Click(form, "btnAutoAging")
        Assert.Equal("자동시작", Text(form, "btnAutoAging"))
        ' The reading of 1.78 grades each automatic run PRO.
        Assert.Equal("PRO", Text(form, "txbGrade"))
    End Sub

    <Fact>
    Public Sub HiddenTogglesShowTheLogAndDemoBoxesAndTheMqttSettings()
        ' The login answer must be registered before the setup button asks for the password.
        Jig.Login(Configuration.ConfigurationManager.AppSettings("SetupPassword"))
        Click(form, "btnSetup")
        ' Visibility is compared before and after each double click, so the check holds whichever
        ' state the box starts in.
        Dim logBox As Boolean = Run(Function() Ctl(form, "ckbLogDetail").Visible)
        Raise(form, "lblOntime", "OnDoubleClick")
        Assert.NotEqual(logBox, Run(Function() Ctl(form, "ckbLogDetail").Visible))
        Dim demoBox As Boolean = Run(Function() Ctl(form, "ckbRunDemoMode").Visible)
        Raise(form, "lblMesureDelaytime", "OnDoubleClick")
        Assert.NotEqual(demoBox, Run(Function() Ctl(form, "ckbRunDemoMode").Visible))
        Click(form, "btnSetupExit")
        ' Outside setup, a double click on the time label shows the broker and topic that Jig.Open
        ' wrote into the MQTT settings.
        Raise(form, "lblTime", "OnDoubleClick")
        Assert.Contains("MQTT Broker : localhost" & vbCrLf & "MQTT Topic : " & Jig.Topic, String.Join("|", Ui.Messages))
    End Sub
End Class
