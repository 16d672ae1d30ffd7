Imports ZentaTix

' TD_JIG against the VISA stand-in's instrument and the serial device stand-in's jig commands.
Public Class TD_JIGTests
    Implements IDisposable

    ''' <summary>
    ''' Not set in a constructor: each test calls Open itself, so one can set VISA_ERROR before the
    ''' form loads, and Dispose skips a form never opened.
    ''' </summary>
    Private form As TD_JIG

    Private Sub Open()
        form = OpenOnPort(Of TD_JIG)()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then Ui.Dispose(form)
        Device.Settings("")
        ' Passing Nothing removes the variable, so the queued error does not reach the next test's
        ' form.
        Environment.SetEnvironmentVariable("VISA_ERROR", Nothing)
    End Sub

    ''' <summary>
    ''' Each key maps to a button named btnPad plus the key, clicked in the order given, each
    ''' through the reachability assert.
    ''' </summary>
    Private Sub Press(ParamArray keys As String())
        For Each key As String In keys
            Click(form, "btnPad" & key)
        Next
    End Sub

    Private Sub Check(name As String)
        Run(Sub() CType(Ctl(form, name), RadioButton).Checked = True)
    End Sub

    <Fact>
    Public Sub ResetsTheInstrumentAtLoadAndShowsItsQueuedError()
        ' Set before Open, because the form resets the instrument and shows its queued error while
        ' loading.
        Environment.SetEnvironmentVariable("VISA_ERROR", "-113,""Undefined header""")
        Open()
        Assert.StartsWith("VISA STAND-IN,SIMULATED OSCILLOSCOPE,USB0::0x2A8D::0x1797::CN56526457::0::INSTR", form.strQueryResult)
        Assert.Contains("INST Error: " & vbCrLf & "-113,""Undefined header""" & vbLf, Ui.Messages)
    End Sub

    <Fact>
    Public Sub OpensAndClosesThePort()
        Open()
        Assert.True(Run(Function() Ctl(form, "gpbPad").Enabled AndAlso Ctl(form, "gpbCart").Enabled))
        Click(form, "cmdSerial")
        Assert.Equal("열기", Text(form, "cmdSerial"))
        Assert.False(Run(Function() Ctl(form, "gpbPad").Enabled))
    End Sub

    <Fact>
    Public Sub EntersAFrequencyOnTheKeypadAndAppliesIt()
        Open()
        ' The checks follow txbFreq through the key sequence: 1000m after 6000 gives 8000, and 1m,
        ' 10m and 1000m after that give 6989.
        Press("Del", "7", "1", "2", "3", "4")
        Assert.Equal("1234", Text(form, "txbFreq"))
        Press("Back", "Del", "7", "9", "5", "0", "100p")
        Assert.Equal("6000", Text(form, "txbFreq"))
        Press("1000m")
        Assert.Equal("8000", Text(form, "txbFreq"))
        Press("1m", "10m", "1000m")
        Assert.Equal("6989", Text(form, "txbFreq"))
        Press("Apply")
        ' Apply shows WAIT at once, then the applied value once the jig answers.
        Assert.Equal("WAIT", Text(form, "txbFreq"))
        Assert.Equal("6989", WaitText(form, "txbFreq", "6989", 5))
    End Sub

    <Fact>
    Public Sub SetsTheCartridgeModeAndReadsTheFrequency()
        Open()
        Press("Del", "6", "5", "4", "3", "Apply")
        WaitText(form, "txbFreq", "6543", 5)
        Check("rdbCartUse")
        Assert.Equal("OK", WaitText(form, "txbFreq", "OK", 5))
        Assert.True(Run(Function() CType(Ctl(form, "rdbCartUse"), RadioButton).Checked))
        Check("rdbCartNoUse")
        Assert.Equal("OK", WaitText(form, "txbFreq", "OK", 5))
        Assert.True(Run(Function() Ctl(form, "btnFrqRd").Visible))
        Click(form, "btnFrqRd")
        Assert.Equal("6543", WaitText(form, "txbFreq", "6543", 5))
        ' WaitFor returns False when the text stays 6543 for all 8 seconds, longer than the reply
        ' wait.
        Assert.False(WaitFor(Function() Text(form, "txbFreq") <> "6543", 8), "the value read is overwritten after the reply timeout")
    End Sub

    <Fact>
    Public Sub ShowsFailWhenTheJigDoesNotAnswerWithinFiveSeconds()
        Open()
        Device.Settings("mute=1")
        Check("rdbCartUse")
        Assert.Equal("WAIT", Text(form, "txbFreq"))
        Assert.Equal("FAIL", WaitText(form, "txbFreq", "FAIL", 10))
        ' On FAIL the radio button is left unchecked, not showing the mode that was not confirmed.
        Assert.False(Run(Function() CType(Ctl(form, "rdbCartUse"), RadioButton).Checked))
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' Needed here because OpenOnPort, which starts the device, is not called in this test.
        Device.Start()
        Dim program As Process = Ui.RunInOwnProcess("TD_JIG", "cboComPort=" & Device.Port, "cmdSerial", "btnExit")
        Assert.True(program.WaitForExit(20000))
        Assert.Equal(0, program.ExitCode)
    End Sub
End Class
