Imports System.Threading
Imports ZentaTix

' WELNODEX Manager (ZentaTix MainForm) against the serial device stand-in: each job writes, then
' reads back what it wrote.
Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test and calls Dispose after it, so each test gets its
    ''' own form, already on the port.
    ''' </summary>
    Private ReadOnly form As MainForm

    Public Sub New()
        ' OpenOnPort selects Device.Port in cboComPort and clicks cmdSerial, so each test begins
        ' with the port open and the groups that need it enabled.
        form = OpenOnPort(Of MainForm)()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Dispose(form)
        Device.Settings("")
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through Ui.Run; setting Checked to True unchecks the other radio
    ''' buttons in the same container and raises CheckedChanged, as a user's click would.
    ''' </summary>
    Private Sub Check(name As String)
        Run(Sub() CType(Ctl(form, name), RadioButton).Checked = True)
    End Sub

    ''' <summary>
    ''' Ctl takes the first match of a recursive Find, so a name that matches a control of another
    ''' type makes CType throw here.
    ''' </summary>
    Private Function Checked(name As String) As Boolean
        Return Run(Function() CType(Ctl(form, name), RadioButton).Checked)
    End Function

    Private Function Number(name As String) As Decimal
        Return Run(Function() CType(Ctl(form, name), NumericUpDown).Value)
    End Function

    <Fact>
    Public Sub OpensAndClosesThePortPickedInTheList()
        ' The constructor opened the port, so the first caption is the open-port one; one click
        ' swaps the caption and disables the cartridge group.
        Assert.Equal("닫기", Text(form, "cmdSerial"))
        Assert.True(Run(Function() Ctl(form, "gpbCartSet").Enabled AndAlso Ctl(form, "tbcDevice").Enabled))
        Click(form, "cmdSerial")
        Assert.Equal("열기", Text(form, "cmdSerial"))
        Assert.False(Run(Function() Ctl(form, "gpbCartSet").Enabled))
        ' Closing leaves the port in the list, so a user can open it again.
        Assert.Contains(Device.Port, Run(Function() CType(Ctl(form, "cboComPort"), ComboBox).Items.Cast(Of String).ToList()))
    End Sub

    <Fact>
    Public Sub WritesAndReadsCartridgeFrequencyAndPowerAndRefusesPowerOutOfRange()
        ' Reading after writing refills these boxes from the device, so equal texts afterwards
        ' show the round trip.
        SetText(form, "txbCartFrq", "6800")
        SetText(form, "txbCartPower", "-0.25")
        Click(form, "btnWrCart")
        Assert.Equal("SUCCESS", Text(form, "txbCartBox"))
        Click(form, "btnRdCart")
        Assert.Equal("SUCCESS", Text(form, "txbCartBox"))
        Assert.Equal("6800", Text(form, "txbCartFrq"))
        Assert.Equal("-0.25", Text(form, "txbCartPower"))

        ' 0.6 is refused with the format message, which Ui's timer confirms and keeps in Messages;
        ' the read still giving -0.25 shows that nothing was written.
        SetText(form, "txbCartPower", "0.6")
        Click(form, "btnWrCart")
        Assert.Contains("입력 정보 형식을 확인해주세요.", Ui.Messages)
        Click(form, "btnRdCart")
        Assert.Equal("-0.25", Text(form, "txbCartPower"))
    End Sub

    <Fact>
    Public Sub WritesShotCountsFromPresetsAndTypedCountsAndRefusesRemainingAboveMax()
        ' Choosing the Lux device with cartridge CT030 fills the maximum shot count with 3000.
        Check("rdbDevLux")
        Check("rdbCT030")
        Assert.Equal("3000", Text(form, "txbMaxShot"))
        ' Raise calls Control.OnDoubleClick by reflection, since a label has no Perform method for
        ' it; the double-click enables txbShot for typing.
        Raise(form, "LblRemainShot", "OnDoubleClick")
        Assert.True(Run(Function() Ctl(form, "txbShot").Enabled))
        SetText(form, "txbShot", "2500")
        Click(form, "btnWrShot")
        Assert.Equal("SUCCESS", Text(form, "txbShotBox"))
        Click(form, "btnRdShot")
        Assert.Equal("2500", Text(form, "txbShot"))
        Assert.Equal("3000", Text(form, "txbMaxShot"))

        ' 4000 is above the 3000 maximum, so the write is refused with the same format message.
        SetText(form, "txbShot", "4000")
        Click(form, "btnWrShot")
        Assert.Contains("입력 정보 형식을 확인해주세요.", Ui.Messages)
        ' After a second double-click and the Pro device, the read gives 6100, not the typed 4000,
        ' so the count written came from that choice.
        Raise(form, "LblRemainShot", "OnDoubleClick")
        Check("rdbDevPro")
        Click(form, "btnWrShot")
        Click(form, "btnRdShot")
        Assert.Equal("6100", Text(form, "txbShot"))
    End Sub

    <Fact>
    Public Sub WritesAndReadsAnEyeCartridgesProductInfoWithTodaysDate()
        Check("rdbDevLux")
        Check("rdbCT015")
        ' nudYear is set to 20 first, so the check on the year shows that btnToday replaced it.
        Run(Sub() CType(Ctl(form, "nudYear"), NumericUpDown).Value = 20)
        Click(form, "btnToday")
        Run(Sub() CType(Ctl(form, "nudSN"), NumericUpDown).Value = 42)
        Click(form, "btnWrInfo")
        Assert.Equal("SUCCESS", Text(form, "txbInfoBox"))
        Click(form, "btnRdInfo")
        Assert.Equal("SUCCESS", Text(form, "txbInfoBox"))
        Assert.True(Checked("rdbDevLux") AndAlso Checked("rdbCT015"))
        ' Now.Year Mod 100 keeps the year's last two digits, the form in which nudYear holds it.
        Assert.Equal(Now.Year Mod 100, Number("nudYear"))
        Assert.Equal(Now.Month, Number("nudMonth"))
        Assert.Equal(42, Number("nudSN"))
        ' Barcode is "22", then yyMM of today, then the serial padded to three digits, then "000":
        ' serial 42 gives the tail "042000".
        Assert.Equal("22" & Format(Now, "yyMM") & "042000", Text(form, "txbBarcode"))
    End Sub

    <Fact>
    Public Sub WritesAndReadsCalibration()
        SetText(form, "txbFront", "12")
        SetText(form, "txbRear", "34")
        Click(form, "btnWrSensor")
        Assert.Equal("SUCCESS", Text(form, "txbSensorBox"))
        Click(form, "btnRdSensor")
        Assert.Equal("SUCCESS", Text(form, "txbSensorBox"))
        Assert.Equal("12", Text(form, "txbFront"))
        Assert.Equal("34", Text(form, "txbRear"))
    End Sub

    <Fact>
    Public Sub WritesAndReadsRegionCodes()
        SetText(form, "txbAbroad", "81")
        SetText(form, "txbAgency", "5")
        Click(form, "btnWrLocal")
        Assert.Equal("SUCCESS", Text(form, "txbLocalBox"))
        Click(form, "btnRdLocal")
        Assert.Equal("SUCCESS", Text(form, "txbLocalBox"))
        Assert.Equal("81", Text(form, "txbAbroad"))
        Assert.Equal("5", Text(form, "txbAgency"))
    End Sub

    <Fact>
    Public Sub AuthenticatesCartridgeAndMainUnit()
        Click(form, "btnAuthCart")
        Assert.Equal("SUCCESS", Text(form, "txbAuthBox"))
        Click(form, "btnAuthDev")
        Assert.Equal("SUCCESS", Text(form, "txbAuthBoxDev"))
    End Sub

    <Fact>
    Public Sub WritesAndReadsMainUnitInfoWithTodaysDate()
        Check("rdbDevLuxDev")
        Click(form, "btnTodayDev")
        Run(Sub() CType(Ctl(form, "nudSNDev"), NumericUpDown).Value = 7)
        SetText(form, "txbAbroadDev", "82")
        SetText(form, "txbAgencyDev", "3")
        Click(form, "btnWrInfoDev")
        Assert.Equal("SUCCESS", Text(form, "txbInfoBoxDev"))
        ' Changing the device choice and clearing the agency before the read means the asserts
        ' only pass if the read restores both from the device.
        Check("rdbDevProDev")
        SetText(form, "txbAgencyDev", "")
        Click(form, "btnRdInfoDev")
        Assert.Equal("SUCCESS", Text(form, "txbInfoBoxDev"))
        Assert.True(Checked("rdbDevLuxDev"))
        Assert.Equal(7, Number("nudSNDev"))
        Assert.Equal("3", Text(form, "txbAgencyDev"))
        ' Same layout as the cartridge barcode but with the prefix "20": serial 7 is padded to
        ' "007".
        Assert.Equal("20" & Format(Now, "yyMM") & "007000", Text(form, "txbBarcodeDev"))
    End Sub

    <Fact>
    Public Sub ReadsUsageInfo()
        ' The usage read is on the second tab; selecting it first puts btnRdStatDev where Click's
        ' reachability assert accepts it.
        Run(Sub() CType(Ctl(form, "tbcDevice"), TabControl).SelectedIndex = 1)
        Click(form, "btnRdStatDev")
        Assert.Equal("SUCCESS", Text(form, "txbDevInfoBox"))
        ' Days, then hours, minutes and seconds as two digits each, e.g. "3Day 04:05:06".
        Assert.Matches("^\d+Day \d\d:\d\d:\d\d$", Text(form, "txbRuntime"))
        Assert.Matches("^\d+Day \d\d:\d\d:\d\d$", Text(form, "txbReadyTime"))
        Assert.Matches("^\d+$", Text(form, "txbRFCnt"))
        Assert.Equal("SERVICE", Text(form, "txbRunMode"))
    End Sub

    <Fact>
    Public Sub ShowsFailAndTimeoutWhenTheDeviceDoesNotAnswer()
        ' With the device not answering, the read reports FAIL but the write reports "Timeout 1",
        ' so the two paths show a missed answer differently.
        Device.Settings("mute=1")
        Click(form, "btnRdLocal")
        Assert.Equal("FAIL", Text(form, "txbLocalBox"))
        SetText(form, "txbAbroad", "81")
        SetText(form, "txbAgency", "5")
        Click(form, "btnWrLocal")
        Assert.Equal("Timeout 1", Text(form, "txbLocalBox"))
    End Sub

    <Fact>
    Public Sub ShowsTheClock()
        ' The label is cleared so the check only passes if the form writes the time again within
        ' the second; otherwise DateTime.Parse throws.
        SetText(form, "lblTime", "")
        Thread.Sleep(1000)
        Assert.True(Math.Abs((DateTime.Parse(Text(form, "lblTime")) - Now).TotalSeconds) < 5)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' Exit ends the process it runs in, so the program runs in its own mono process: the steps
        ' select the port, open it with cmdSerial, then click btnExit.
        Dim program As Process = Ui.RunInOwnProcess("ZentaTix", "cboComPort=" & Device.Port, "cmdSerial", "btnExit")
        Assert.True(program.WaitForExit(20000))
        Assert.Equal(0, program.ExitCode)
    End Sub
End Class
