' Fills the port picker with the serial port names found at startup, then copies the ten numbered
' controls of each kind into shared arrays so other code can reach a test position by its number,
' and calls Read_ini once every slot is set. exit_Process is the shutdown path: it closes
' SerialPort1, calls Save_ini and ends the process in that order. If any step throws, the message
' is shown and the process keeps running.
Imports System
Imports System.Drawing.Color
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Partial Public Class AgingForm
    Inherits System.Windows.Forms.Form

    Private Sub AgingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Now() is a Date, so assigning it to Text converts it to a string in the current
        ' culture's format; the label shows the load time and nothing here refreshes it.
        lblTime.Text = Now()
        ' GetPortNames lists only ports present at this moment, so a device plugged in later will
        ' not appear until the form loads again.
        Dim ports As String() = IO.Ports.SerialPort.GetPortNames()

        ' With no ports the array is empty, the range 1 To 0 runs no iterations, and the list
        ' stays empty. With three ports it adds ports(0), ports(1) and ports(2).
        For i As Integer = 1 To ports.Length
            'add items in array ports to cboComPort starting with index-0 till  i-1
            cboComPort.Items.Add(ports(i - 1))
        Next
        ' This prompt text is not one of the listed port names, so any code that reads
        ' cboComPort.Text before the user picks an entry gets "PRESS!" rather than a port name.
        cboComPort.Text = "PRESS!"

        ' Every array here is filled from index 1 through 10 and index 0 is never assigned, so
        ' position n of the rig is slot n. Each array needs at least eleven elements or these
        ' assignments throw IndexOutOfRangeException.
        gpbInfo(1) = gpbInfo1
        gpbInfo(2) = gpbInfo2
        gpbInfo(3) = gpbInfo3
        gpbInfo(4) = gpbInfo4
        gpbInfo(5) = gpbInfo5
        gpbInfo(6) = gpbInfo6
        gpbInfo(7) = gpbInfo7
        gpbInfo(8) = gpbInfo8
        gpbInfo(9) = gpbInfo9
        gpbInfo(10) = gpbInfo10

        btnRun(1) = btnRun1
        btnRun(2) = btnRun2
        btnRun(3) = btnRun3
        btnRun(4) = btnRun4
        btnRun(5) = btnRun5
        btnRun(6) = btnRun6
        btnRun(7) = btnRun7
        btnRun(8) = btnRun8
        btnRun(9) = btnRun9
        btnRun(10) = btnRun10

        txbMainSN(1) = txbMainSN1
        txbMainSN(2) = txbMainSN2
        txbMainSN(3) = txbMainSN3
        txbMainSN(4) = txbMainSN4
        txbMainSN(5) = txbMainSN5
        txbMainSN(6) = txbMainSN6
        txbMainSN(7) = txbMainSN7
        txbMainSN(8) = txbMainSN8
        txbMainSN(9) = txbMainSN9
        txbMainSN(10) = txbMainSN10

        txbCartSN(1) = txbCartSN1
        txbCartSN(2) = txbCartSN2
        txbCartSN(3) = txbCartSN3
        txbCartSN(4) = txbCartSN4
        txbCartSN(5) = txbCartSN5
        txbCartSN(6) = txbCartSN6
        txbCartSN(7) = txbCartSN7
        txbCartSN(8) = txbCartSN8
        txbCartSN(9) = txbCartSN9
        txbCartSN(10) = txbCartSN10

        txbStartTime(1) = txbStartTime1
        txbStartTime(2) = txbStartTime2
        txbStartTime(3) = txbStartTime3
        txbStartTime(4) = txbStartTime4
        txbStartTime(5) = txbStartTime5
        txbStartTime(6) = txbStartTime6
        txbStartTime(7) = txbStartTime7
        txbStartTime(8) = txbStartTime8
        txbStartTime(9) = txbStartTime9
        txbStartTime(10) = txbStartTime10

        txbEndTime(1) = txbEndTime1
        txbEndTime(2) = txbEndTime2
        txbEndTime(3) = txbEndTime3
        txbEndTime(4) = txbEndTime4
        txbEndTime(5) = txbEndTime5
        txbEndTime(6) = txbEndTime6
        txbEndTime(7) = txbEndTime7
        txbEndTime(8) = txbEndTime8
        txbEndTime(9) = txbEndTime9
        txbEndTime(10) = txbEndTime10

        txbShotCnt(1) = txbShotCnt1
        txbShotCnt(2) = txbShotCnt2
        txbShotCnt(3) = txbShotCnt3
        txbShotCnt(4) = txbShotCnt4
        txbShotCnt(5) = txbShotCnt5
        txbShotCnt(6) = txbShotCnt6
        txbShotCnt(7) = txbShotCnt7
        txbShotCnt(8) = txbShotCnt8
        txbShotCnt(9) = txbShotCnt9
        txbShotCnt(10) = txbShotCnt10

        txtMainStartTemp(1) = txtMainStartTemp1
        txtMainStartTemp(2) = txtMainStartTemp2
        txtMainStartTemp(3) = txtMainStartTemp3
        txtMainStartTemp(4) = txtMainStartTemp4
        txtMainStartTemp(5) = txtMainStartTemp5
        txtMainStartTemp(6) = txtMainStartTemp6
        txtMainStartTemp(7) = txtMainStartTemp7
        txtMainStartTemp(8) = txtMainStartTemp8
        txtMainStartTemp(9) = txtMainStartTemp9
        txtMainStartTemp(10) = txtMainStartTemp10

        txtCartStartTemp(1) = txtCartStartTemp1
        txtCartStartTemp(2) = txtCartStartTemp2
        txtCartStartTemp(3) = txtCartStartTemp3
        txtCartStartTemp(4) = txtCartStartTemp4
        txtCartStartTemp(5) = txtCartStartTemp5
        txtCartStartTemp(6) = txtCartStartTemp6
        txtCartStartTemp(7) = txtCartStartTemp7
        txtCartStartTemp(8) = txtCartStartTemp8
        txtCartStartTemp(9) = txtCartStartTemp9
        txtCartStartTemp(10) = txtCartStartTemp10

        txtMainEndTemp(1) = txtMainEndTemp1
        txtMainEndTemp(2) = txtMainEndTemp2
        txtMainEndTemp(3) = txtMainEndTemp3
        txtMainEndTemp(4) = txtMainEndTemp4
        txtMainEndTemp(5) = txtMainEndTemp5
        txtMainEndTemp(6) = txtMainEndTemp6
        txtMainEndTemp(7) = txtMainEndTemp7
        txtMainEndTemp(8) = txtMainEndTemp8
        txtMainEndTemp(9) = txtMainEndTemp9
        txtMainEndTemp(10) = txtMainEndTemp10

        txtCartEndTemp(1) = txtCartEndTemp1
        txtCartEndTemp(2) = txtCartEndTemp2
        txtCartEndTemp(3) = txtCartEndTemp3
        txtCartEndTemp(4) = txtCartEndTemp4
        txtCartEndTemp(5) = txtCartEndTemp5
        txtCartEndTemp(6) = txtCartEndTemp6
        txtCartEndTemp(7) = txtCartEndTemp7
        txtCartEndTemp(8) = txtCartEndTemp8
        txtCartEndTemp(9) = txtCartEndTemp9
        txtCartEndTemp(10) = txtCartEndTemp10

        txbCmdWindow(1) = txbCmdWindow1
        txbCmdWindow(2) = txbCmdWindow2
        txbCmdWindow(3) = txbCmdWindow3
        txbCmdWindow(4) = txbCmdWindow4
        txbCmdWindow(5) = txbCmdWindow5
        txbCmdWindow(6) = txbCmdWindow6
        txbCmdWindow(7) = txbCmdWindow7
        txbCmdWindow(8) = txbCmdWindow8
        txbCmdWindow(9) = txbCmdWindow9
        txbCmdWindow(10) = txbCmdWindow10

        txbInfoBox(1) = txbInfoBox1
        txbInfoBox(2) = txbInfoBox2
        txbInfoBox(3) = txbInfoBox3
        txbInfoBox(4) = txbInfoBox4
        txbInfoBox(5) = txbInfoBox5
        txbInfoBox(6) = txbInfoBox6
        txbInfoBox(7) = txbInfoBox7
        txbInfoBox(8) = txbInfoBox8
        txbInfoBox(9) = txbInfoBox9
        txbInfoBox(10) = txbInfoBox10

        ' lblEndRuntime is the one group of labels rather than text boxes, but it follows the same
        ' 1-to-10 mapping as the arrays above.
        lblEndRuntime(1) = lblEndRuntime1
        lblEndRuntime(2) = lblEndRuntime2
        lblEndRuntime(3) = lblEndRuntime3
        lblEndRuntime(4) = lblEndRuntime4
        lblEndRuntime(5) = lblEndRuntime5
        lblEndRuntime(6) = lblEndRuntime6
        lblEndRuntime(7) = lblEndRuntime7
        lblEndRuntime(8) = lblEndRuntime8
        lblEndRuntime(9) = lblEndRuntime9
        lblEndRuntime(10) = lblEndRuntime10

        ' Runs after every array slot has been assigned, so any code it reaches that goes through
        ' these arrays finds the controls in place.
        Read_ini()

    End Sub

    ''' <summary>
    ''' The port is closed before Save_ini is called, and both come before End, because End stops
    ''' the process at once and nothing placed after it would run.
    ''' </summary>
    Private Sub exit_Process()
        Try

            SerialPort1.Close()
            Save_ini()

            End

        Catch ex As Exception

            ' Reached if Close or Save_ini throws. End is then skipped, so the application stays
            ' open after the message box.
            MsgBox(ex.Message)


        End Try
    End Sub

End Class
