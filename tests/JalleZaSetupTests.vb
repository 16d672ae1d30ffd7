Imports System.Configuration
Imports System.IO

' JalleZa's start and its setup panel, against MariaDB and the stand-ins.
Public Class JalleZaSetupTests
    Private ReadOnly password As String = ConfigurationManager.AppSettings("SetupPassword")

    ' Runs JalleZa from its start in a process of its own; gives the texts of its message boxes.
    Private Function Start(ParamArray steps As String()) As String
        Device.Start()
        Dim program As Process = Ui.RunInOwnProcess("JalleZa", steps)
        ' Waits up to 60 seconds; a hung program is killed so it doesn't outlive the test, and the
        ' assert then fails.
        Dim ended As Boolean = program.WaitForExit(60000)
        If Not ended Then program.Kill()
        Assert.True(ended)
        ' Read after the exit; it holds the texts of the message boxes the program showed.
        Return program.StandardOutput.ReadToEnd()
    End Function

    Private Function OpenSetup() As Form
        Dim form As Form = Jig.Open(1)
        Jig.Login(password)
        Click(form, "btnSetup")
        Assert.True(Run(Function() Ctl(form, "gpbSetupWindow").Visible))
        Return form
    End Function

    <Fact>
    Public Sub AFirstStartAsksForThePasswordAndAWrongOneEndsTheProgram()
        ' Without the settings file, the start asks for the password.
        File.Delete(Jig.SettingsFile)
        Dim output As String = Start("frmLogin.txbPassword=wrong", "frmLogin.btnLoginOk")
        Assert.Contains("MSG 검사기 정보가 없습니다.", output)
        Assert.Contains("MSG 권한이 있는지 확인하세요.", output)
    End Sub

    <Fact>
    Public Sub TheRightPasswordOpensSetupWhoseSavedSettingsTheNextStartReads()
        File.Delete(Jig.SettingsFile)
        ' The second product choice saves station 3, the jig port and on-time 21 into fields 0, 1
        ' and 5.
        Start("frmLogin.txbPassword=" & password, "frmLogin.btnLoginOk", "rdbProduct2", "cboComPort=" & Device.JigPort, "txbOntime=21", "btnSetupSave", "btnExit")
        Dim saved As String() = File.ReadAllText(Jig.SettingsFile).Split(","c)
        Assert.Equal({"3", Device.JigPort, "21"}, {saved(0), saved(1), saved(5)})
        ' With settings saved, the next start shows no message about missing tester information.
        Assert.DoesNotContain("검사기 정보", Start("btnExit"))
    End Sub

    <Fact>
    Public Sub SaveRefusesDuplicateCapacitorNumbersAndLoadReadsTheSavedSettingsBack()
        Dim form As Form = OpenSetup()
        ' 1 repeats the first capacitor's matching number (1 to 5 in the settings), so the save is
        ' refused and the file stays as Jig.Open wrote it.
        Run(Sub() CType(Ctl(form, "nudmat_2"), NumericUpDown).Value = 1)
        Click(form, "btnSetupSave")
        Assert.Contains("C값 매칭 데이터 중 중복값이 존재합니다.", Ui.Messages)
        Assert.Equal(Jig.Settings(1) & vbCrLf, File.ReadAllText(Jig.SettingsFile))
        ' 2 makes the numbers distinct again, so this save goes through with on-time 60 in field
        ' 5.
        Run(Sub() CType(Ctl(form, "nudmat_2"), NumericUpDown).Value = 2)
        SetText(form, "txbOntime", "60")
        Click(form, "btnSetupSave")
        Assert.Equal("60", File.ReadAllText(Jig.SettingsFile).Split(","c)(5))
        SetText(form, "txbOntime", "99")
        ' Load replaces the unsaved 99 with the saved 60.
        Click(form, "btnSetupLoad")
        Assert.Equal("60", Text(form, "txbOntime"))
        Click(form, "btnSetupExit")
        Assert.False(Run(Function() Ctl(form, "gpbSetupWindow").Visible))
    End Sub

    <Fact>
    Public Sub ScanListsThePortsAndScopePresetsAndPrinterAndLabelFileAreChosen()
        Dim form As Form = OpenSetup()
        ' The list is emptied first, so finding the jig port in it proves the scan refilled it.
        Run(Sub() CType(Ctl(form, "cboComPort"), ComboBox).Items.Clear())
        Click(form, "cmdSerial")
        Assert.Contains(Device.JigPort, Run(Function() CType(Ctl(form, "cboComPort"), ComboBox).Items.Cast(Of String).ToList()))
        ' The second scope preset fills in its own scope ID.
        Run(Sub() CType(Ctl(form, "rdbDev2"), RadioButton).Checked = True)
        Assert.Equal("0x178B::CN59280175", Text(form, "txbScopeID"))

        ' 변경 before the printer list is loaded picks nothing.
        Click(form, "btnName1")
        ' Refresh loads the printer list; the PDF row is then selected and applied.
        Click(form, "btPrintref")
        Run(Sub()
                Dim printers As DataGridView = CType(Ctl(form, "dgvPrinter"), DataGridView)
                printers.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "PDF").Selected = True
            End Sub)
        Click(form, "btnName1")
        Assert.Equal("PDF", Text(form, "txbPrintApply"))
        Dim label As String = Path.Combine(Jig.Folder, "picked.lbx")
        File.WriteAllText(label, "")
        ' The file dialog is answered with the label file written above.
        Ui.Answers("DialogForm") = Sub(dialog) Ui.PickFile(dialog, label)
        Click(form, "btnLabel1")
        Assert.Equal(label, Text(form, "txbLabel1"))
        Click(form, "btnSetupExit")
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' With settings present, the start asks nothing, and exit ends the program without any
        ' message box.
        File.WriteAllText(Jig.SettingsFile, Jig.Settings(1) & vbCrLf)
        Assert.Equal("", Start("btnExit"))
    End Sub
End Class
