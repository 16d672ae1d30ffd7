Partial Public Class AgingForm
    Inherits System.Windows.Forms.Form

#Region "CSV Log"
    ''' <summary>
    ''' Starts a channel's log for this run: makes LogData\AGING in the program's folder, names the
    ''' channel's file for the run (kept in FileSavePath) and writes the first row to it.
    ''' </summary>
    Private Sub Save_CSV_Dir(ByVal chNum As Integer, ByVal SaveData As String)
        Dim tmpSaveFilePath As String = My.Application.Info.DirectoryPath & "\LogData\AGING"

        If Dir(tmpSaveFilePath, FileAttribute.Directory) = "" Then
            MkDir(tmpSaveFilePath)
        End If
        ' One file per channel and run, e.g. "CH3_2024_03_05_141502.csv".
        FileSavePath(chNum) = tmpSaveFilePath & "\CH" & chNum & "_" & Format(Now, "yyyy_MM_dd_HHmmss") & ".csv"
        Save_CSV(chNum, SaveData)
    End Sub

    ''' <summary>
    ''' Appends one row to the file that Save_CSV_Dir chose for the channel's run.
    ''' </summary>
    Private Sub Save_CSV(ByVal chNum As Integer, ByVal SaveData As String)
        Dim WriteObject As System.IO.StreamWriter
        On Error GoTo exit_sub_error

        WriteObject = New System.IO.StreamWriter(FileSavePath(chNum), True)
        WriteObject.WriteLine(SaveData)
        WriteObject.Close()
        Exit Sub
exit_sub_error:
        MsgBox("CSV Save Fail!")
    End Sub
#End Region

#Region "Config"
    ''' <summary>
    ''' Loads the port and the three limits from the first line of Config\Aging_Config.ini, e.g.
    ''' "/dev/ttyUSB0,60,55,6000". A missing file leaves the designer's values.
    ''' </summary>
    Private Sub Read_ini()
        Dim FilePath As String = My.Application.Info.DirectoryPath & "\Config\Aging_Config.ini"
        Dim filedata() As String

        If System.IO.File.Exists(FilePath) Then
            filedata = Split(System.IO.File.ReadAllLines(FilePath)(0), ",")
            cboComPort.Text = filedata(0)
            txbDevTemp.Text = filedata(1)
            txbCartTemp.Text = filedata(2)
            txbShotCount.Text = filedata(3)
        End If
    End Sub

    Private Sub Save_ini()
        Dim FilePath As String = My.Application.Info.DirectoryPath & "\Config"

        If Dir(FilePath, FileAttribute.Directory) = "" Then
            MkDir(FilePath)
        End If
        System.IO.File.WriteAllText(FilePath & "\Aging_Config.ini", cboComPort.Text & "," & txbDevTemp.Text & "," & txbCartTemp.Text & "," & txbShotCount.Text & vbCrLf)
    End Sub
#End Region

    ''' <summary>
    ''' A serial-number box is cleared on click only while its channel is idle, so the "Click"
    ''' placeholder gives way to a typed or scanned number. The channel is the number after
    ''' "txbMainSN" or "txbCartSN".
    ''' </summary>
    Private Sub txbSN_Click(sender As Object, e As EventArgs) Handles txbMainSN1.Click, txbMainSN2.Click, txbMainSN3.Click,
            txbMainSN4.Click, txbMainSN5.Click, txbMainSN6.Click, txbMainSN7.Click, txbMainSN8.Click, txbMainSN9.Click,
            txbMainSN10.Click, txbCartSN1.Click, txbCartSN2.Click, txbCartSN3.Click, txbCartSN4.Click, txbCartSN5.Click,
            txbCartSN6.Click, txbCartSN7.Click, txbCartSN8.Click, txbCartSN9.Click, txbCartSN10.Click
        If btnRun(Val(Mid(sender.Name, 10))).Text = "시작" Then
            sender.Text = ""
        Else : End If
    End Sub
End Class
