Imports System.IO
Imports ZentaTix

' AgingForm against the aging rack of the serial device stand-in, which reports one shot a second
' with temperatures rising from 25.5 (main) and 24.5 (cartridge) by 0.5 a shot.
Public Class AgingFormTests
    Implements IDisposable

    Private ReadOnly folder As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly form As AgingForm

    Public Sub New()
        ' Deleting the saved limits makes each test start from the form's defaults, not from the
        ' 55, 54 and 7 that the exit test saves.
        File.Delete(Path.Combine(folder, "Config", "Aging_Config.ini"))
        form = OpenOnPort(Of AgingForm)()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Text(form, "cmdSerial") = "닫기" Then Click(form, "cmdSerial")
        Ui.Dispose(form)
        Device.Settings("")
    End Sub

    ''' <summary>
    ''' Earlier runs leave CSV files for the same channel, so the file written last is read; if the
    ''' channel has no file, Last throws.
    ''' </summary>
    Private Function Log(channel As Integer) As String()
        Dim files = New DirectoryInfo(Path.Combine(folder, "LogData", "AGING")).GetFiles("CH" & channel & "_*.csv")
        Return File.ReadAllLines(files.OrderBy(Function(f) f.LastWriteTime).Last().FullName)
    End Function

    <Fact>
    Public Sub OpeningThePortEnablesTheChannelsAndClosingStopsThem()
        ' The port the constructor opened enables the channel groups; the first and tenth are
        ' checked.
        Assert.True(Run(Function() Ctl(form, "gpbInfo1").Enabled AndAlso Ctl(form, "gpbInfo10").Enabled))
        Click(form, "btnRun1")
        Assert.Equal("중지", Text(form, "btnRun1"))
        Click(form, "cmdSerial")
        Assert.Equal("시작", Text(form, "btnRun1"))
        Assert.Equal("열기", Text(form, "cmdSerial"))
        ' Closing the port both stops the running channel and disables the groups.
        Assert.False(Run(Function() Ctl(form, "gpbInfo1").Enabled))
    End Sub

    <Fact>
    Public Sub LimitAndSerialNumberBoxesClearOnClickOnlyWhileIdle()
        ' While no channel runs, a click empties a box so that a new value can be typed.
        Raise(form, "txbDevTemp", "OnClick")
        Assert.Equal("", Text(form, "txbDevTemp"))
        SetText(form, "txbDevTemp", "70")
        Raise(form, "txbMainSN2", "OnClick")
        Assert.Equal("", Text(form, "txbMainSN2"))
        SetText(form, "txbMainSN2", "M123")
        Click(form, "btnRun2")
        ' Once channel 2 runs, clicks leave the boxes as they were: the shot count keeps its 100
        ' and the cart serial box keeps its text.
        Raise(form, "txbShotCount", "OnClick")
        Raise(form, "txbCartSN2", "OnClick")
        Assert.Equal("100", Text(form, "txbShotCount"))
        Assert.Equal("Click", Text(form, "txbCartSN2"))
        ' The log header records the limit and the serials as they were at start; the cart serial
        ' that was never typed shows as NA.
        Assert.Contains("DEVICE SN,M123", Log(2))
        Assert.Contains("CART SN,NA", Log(2))
        Assert.Contains("MAIN TEMP,70", Log(2))
    End Sub

    <Fact>
    Public Sub RunsAChannelToTheTargetShotCountAndPasses()
        SetText(form, "txbShotCount", "3")
        Click(form, "btnRun1")
        Assert.Equal("합격", WaitText(form, "txbInfoBox1", "합격", 15))
        Assert.Equal("3", Text(form, "txbShotCnt1"))
        Assert.Equal("25.5", Text(form, "txtMainStartTemp1"))
        Assert.Equal("26.5", Text(form, "txtMainEndTemp1"))
        Assert.Equal("25.5", Text(form, "txtCartEndTemp1"))
        ' Three shots at one a second finish in under ten seconds.
        Assert.Matches("^00:00:0\d$", Text(form, "txbEndTime1"))
        Assert.StartsWith("START TIME,CH,SC,EXT,AMP,CT", Text(form, "txbCmdWindow1"))
        Dim rows As String() = Log(1)
        Assert.StartsWith("DATE,", rows(0))
        Assert.Contains("SHOT CNT,3", rows)
        Assert.Contains("TIME,CH,SHOT_CNT,EXT_TEMP,AMP_TEMP,CT_TEMP", rows)
        ' The last data row is second from the end because the final row holds the verdict:
        ' channel 1, shot 3, then external 23.5, main 26.5 and cartridge 25.5.
        Assert.EndsWith(",1,3,23.5,26.5,25.5", rows(rows.Length - 2))
        Assert.EndsWith(",PASS", rows.Last())
    End Sub

    <Fact>
    Public Sub StopsAsFailPastATemperatureLimitAsErrorWhenSilentAndWithTheDevicesErrorCode()
        Device.Settings("silent=3" & vbLf & "aerror=4,7")
        SetText(form, "txbDevTemp", "26")
        Click(form, "btnRun2")
        Click(form, "btnRun3")
        Click(form, "btnRun4")
        Assert.Equal("불합격", WaitText(form, "txbInfoBox2", "불합격", 10))
        Assert.EndsWith(",FAIL", Log(2).Last())
        Assert.Equal("ERR007", WaitText(form, "txbInfoBox4", "ERR007", 10))
        Assert.Equal("에러", WaitText(form, "txbInfoBox3", "에러", 20))
        ' An ERROR row, unlike channel 2's FAIL, ends the channel that heard nothing from the
        ' device.
        Assert.EndsWith(",ERROR", Log(3).Last())
    End Sub

    <Fact>
    Public Sub ExitStopsTheChannelsAndSavesTheLimitsForTheNextStart()
        ' The child process needs the port, so this form closes it first.
        Click(form, "cmdSerial")
        Dim program As Process = Ui.RunInOwnProcess("AgingForm", "cboComPort=" & Device.Port, "cmdSerial",
                                                    "txbDevTemp=55", "txbCartTemp=54", "txbShotCount=7", "btnRun5", "btnExit")
        ' Allows 20 seconds for the child to stop its channel, save and exit.
        Assert.True(program.WaitForExit(20000))
        ' Exit stopped channel 5 short of its target, which the log records as SHOT FAIL.
        Assert.EndsWith(",SHOT FAIL", Log(5).Last())
        ' A fresh form reads back what the exit saved: the port and all three limits.
        Dim again As AgingForm = Ui.Open(Of AgingForm)()
        Assert.Equal(Device.Port, Text(again, "cboComPort"))
        Assert.Equal({"55", "54", "7"}, {Text(again, "txbDevTemp"), Text(again, "txbCartTemp"), Text(again, "txbShotCount")})
        Ui.Dispose(again)
    End Sub
End Class
