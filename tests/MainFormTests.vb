Imports ZentaTix

' WELNODEX Manager (ZentaTix MainForm) against the serial device stand-in.
Public Class MainFormTests
    Implements IDisposable

    Private ReadOnly form As MainForm

    Public Sub New()
        Device.Start()
        form = Ui.Open(Of MainForm)()
        Run(Sub() CType(Ctl(form, "cboComPort"), ComboBox).SelectedItem = Device.Port)
        Click(form, "cmdSerial")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Dispose(form)
        Device.Settings("")
    End Sub

    <Fact>
    Public Sub OpensAndClosesThePort()
        Assert.Equal("닫기", Text(form, "cmdSerial"))
        Assert.True(Run(Function() Ctl(form, "gpbCartSet").Enabled))
        Click(form, "cmdSerial")
        Assert.Equal("열기", Text(form, "cmdSerial"))
        Assert.False(Run(Function() Ctl(form, "gpbCartSet").Enabled))
    End Sub

    <Fact>
    Public Sub WritesAndReadsCartridgeFrequencyAndPower()
        SetText(form, "txbCartFrq", "6800")
        SetText(form, "txbCartPower", "-0.25")
        Click(form, "btnWrCart")
        Assert.Equal("SUCCESS", Text(form, "txbCartBox"))
        Click(form, "btnRdCart")
        Assert.Equal("SUCCESS", Text(form, "txbCartBox"))
        Assert.Equal("6800", Text(form, "txbCartFrq"))
        Assert.Equal("-0.25", Text(form, "txbCartPower"))
    End Sub
End Class
