' Sets up the main form's startup, clock and closing behaviour. On load, the handler lists the
' available serial ports and gives the entry fields a WhiteSmoke background. It then fills both
' year and month controls with the current date in two-digit form, and finally calls updateBarcode
' and updateBarcodeDev. Each timer tick writes the current date and time into lblTime.
Imports System.IO.Ports

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

    Private Sub systemTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles systemTimer.Tick
        lblTime.Text = Now
    End Sub

    ''' <summary>
    ''' exit_Process runs each time the form starts to close.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        exit_Process()
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim SerialPorts As String() = IO.Ports.SerialPort.GetPortNames()

        ' The loop counts from 1 and reads index i - 1, so an empty port array adds nothing.
        For i = 1 To SerialPorts.Length
            cboComPort.Items.Add(SerialPorts(i - 1))
        Next

        txbCartFrq.BackColor = Color.WhiteSmoke
        txbCartPower.BackColor = Color.WhiteSmoke
        txbShot.BackColor = Color.WhiteSmoke
		txbMaxShot.BackColor = Color.WhiteSmoke
        txbBarcode.BackColor = Color.WhiteSmoke
        txbFactory.BackColor = Color.WhiteSmoke
		nudYear.BackColor = Color.WhiteSmoke
        nudMonth.BackColor = Color.WhiteSmoke
        nudSN.BackColor = Color.WhiteSmoke
        txbAbroad.BackColor = Color.WhiteSmoke
        txbAgency.BackColor = Color.WhiteSmoke
        txbFront.BackColor = Color.WhiteSmoke
        txbRear.BackColor = Color.WhiteSmoke

        txbBarcodeDev.BackColor = Color.WhiteSmoke
        txbFactoryDev.BackColor = Color.WhiteSmoke
        nudYearDev.BackColor = Color.WhiteSmoke
        nudMonthDev.BackColor = Color.WhiteSmoke
        nudSNDev.BackColor = Color.WhiteSmoke
        txbAbroadDev.BackColor = Color.WhiteSmoke
        txbAgencyDev.BackColor = Color.WhiteSmoke

        txbRuntime.BackColor = Color.WhiteSmoke
        txbReadyTime.BackColor = Color.WhiteSmoke
        txbRFCnt.BackColor = Color.WhiteSmoke
		txbErrCnt.BackColor = Color.WhiteSmoke
        txbRunMode.BackColor = Color.WhiteSmoke
        ' The combo shows this text instead of a port, even when ports were listed.
        cboComPort.Text = "PRESS!"

        Dim strYear As String = Year(Now)
        ' Mid$ from position 3 keeps the last two digits of a four-digit year.
        nudYear.Text = Mid$(strYear, 3, 2)
        nudYearDev.Text = Mid$(strYear, 3, 2)
        Dim strMon As String = Month(Now)

        ' A single-digit month is zero-padded, so 7 becomes "07".
        If (Len(strMon) < 2) Then
            strMon = "0" & strMon
        End If
        nudMonth.Text = strMon
		nudMonthDev.Text = strMon

        updateBarcode()
        updateBarcodeDev()
    End Sub

End Class
