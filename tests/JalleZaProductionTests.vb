Imports System.Configuration
Imports System.IO
Imports System.Threading

' JalleZa stations 2 to 4 (PD1 cartridge write, PD2 performance test, PD3 dot inspection) against
' MariaDB and the stand-ins.
Public Class JalleZaProductionTests
    Implements IDisposable

    ''' <summary>
    ''' Uses the format that the stored date columns and the daily count's date are compared with.
    ''' </summary>
    Private ReadOnly today As String = Format(Now, "yyyy-MM-dd")

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("VISA_READING", Nothing)
        Device.Settings("", Device.JigPort)
    End Sub

    Private Function Stored(column As String, serial As String) As String
        ' The column name is spliced into the SQL text and the serial is passed as @0; a NULL
        ' column comes back as Nothing.
        Return CStr(Jig.Query("SELECT " & column & " FROM jomtCartridgeTbl WHERE PV_SN = @0", serial))
    End Function

    ' A unit whose IQC result is in the database: PRO on the first capacitor, 1.78 A.
    Private Function InspectedUnit() As String
        Dim serial As String = Jig.NewUnit()
        ' Writes what a passing IQC stores (step 11, PRO, C1, 1.78) straight into the row, so
        ' later stations can be tested without running IQC.
        Jig.Query("UPDATE jomtCartridgeTbl SET TestStep = 11, QC_Grade = 'PRO', QC_Capacitor = 'C1', QC_Current = 1.78, QC_DateTime = NOW() WHERE PV_SN = @0", serial)
        Return serial
    End Function

    Private Sub Check(form As Form, name As String, Optional value As Boolean = True)
        ' Runs on the UI thread and sets a radio button, or else a check box; any other control
        ' type fails the cast.
        Run(Sub()
                Dim box As Control = Ctl(form, name)
                If TypeOf box Is RadioButton Then CType(box, RadioButton).Checked = value Else CType(box, CheckBox).Checked = value
            End Sub)
    End Sub

    Private Function Checked(form As Form, name As String) As Boolean
        ' Works only for radio buttons.
        Return Run(Function() CType(Ctl(form, name), RadioButton).Checked)
    End Function

    <Fact>
    Public Sub OneUnitGoesThroughIqcCartridgeWritePerformanceTestAndDotInspection()
        Dim serial As String = Jig.NewUnit()
        Environment.SetEnvironmentVariable("VISA_READING", "1.78")
        ' Jig.Open returns the one shared form each time, so this variable stays valid after the
        ' station changes below.
        Dim form As Form = Jig.Open(1)
        Jig.Scan(serial)
        WaitText(form, "txbRun", "TD 정보 확인", 10)
        Jig.Scan("[START]")
        Assert.Equal("수량등록완료", WaitText(form, "txbRun", "수량등록완료", 30))

        ' The returned form is the same one, so the result is not kept.
        Jig.Open(2)
        ' 20 mm with the model dialog off means the cartridge is written directly; step 21 marks
        ' the write as done.
        Check(form, "rdb20mm")
        Check(form, "ckbUseModelSelect", False)
        Jig.Scan(serial)
        Assert.True(Ui.WaitFor(Function() Stored("TestStep", serial) = "21", 20))
        Assert.Equal("OK", Text(form, "txbCartridgePD1"))
        ' The PRO model comes from the IQC grade, and 20 mm writes the FACE type.
        Assert.Equal({"21", "PRO", "FACE", today}, {Stored("TestStep", serial), Stored("P1_Model", serial), Stored("P1_CartType", serial), Stored("P1_Date", serial)})
        Assert.Matches("^[0-9]+$", Text(form, "txbR10CntPD1"))
        Dim pd1 As String() = Jig.Log("PD1")
        ' The log has no empty line, and its last row has as many fields as the header.
        Assert.DoesNotContain("", pd1)
        Assert.Equal(pd1(0).Split(","c).Length, pd1.Last().Split(","c).Length)
        ' 2026-12-01 and 7000 are the date and frequency that NewUnit stored.
        Assert.Contains("," & serial & ",21,2026-12-01,7000,", pd1.Last())
        ' The local count file, named by year and month, gets a line for today.
        Assert.Contains(today & ",", File.ReadAllText(Path.Combine(Jig.Folder, "LocalCount", Format(Now, "yyyy-MM") & ".csv")))

        ' 1.80 is 0.02 from the unit's IQC value of 1.78 and passes; the 1.90 in the failure test
        ' is 0.12 off and fails.
        Environment.SetEnvironmentVariable("VISA_READING", "1.80")
        Jig.Open(3)
        ' Auto measure is off so that typing the serial doesn't start a measurement before the
        ' button is clicked.
        Check(form, "chbAutoMeasure", False)
        SetText(form, "txbPV_SN", serial)
        Click(form, "btnRunPD2")
        Assert.Equal({"OK", "PRO"}, {Text(form, "txbJudge"), Text(form, "txbGradeP2")})
        ' PD2 stores step 31, and the stored current reads back as 1.8.
        Assert.Equal({"31", "1.8"}, {Stored("TestStep", serial), Stored("P2_Current", serial)})

        ' Today's dot count before the inspection; a missing row counts as 0.
        Dim before As Integer = CInt(If(Jig.Query("SELECT PD4_TotalCnt FROM jomtMES_PD4Tbl WHERE PD4_Date = @0", today), 0))
        Jig.Open(4)
        ' Face type makes the dot row be stored as FACE, which the query below filters on.
        Check(form, "rdbFace")
        Jig.Scan(serial)
        ' The scan found the unit's IQC data, and the button moved to its register caption.
        Assert.Equal("등록", WaitText(form, "btnRunPD3", "등록", 10))
        Assert.Equal({"PRO", "C1"}, {Text(form, "txbGradePD3"), Text(form, "txbCapacitorPD3")})
        ' Registering a good dot result returns the button to its run caption and adds one to
        ' today's count.
        Check(form, "rdbDotSuccess")
        Click(form, "btnRunPD3")
        Assert.Equal("실행", Text(form, "btnRunPD3"))
        Assert.Equal("양품", CStr(Jig.Query("SELECT Dot_Result FROM jomtDotMeasureTbl WHERE PV_SN = @0 AND Dot_CartType = 'FACE'", serial)))
        Assert.Equal(before + 1, CInt(Jig.Query("SELECT PD4_TotalCnt FROM jomtMES_PD4Tbl WHERE PD4_Date = @0", today)))
        Assert.StartsWith(today & ",", Jig.Log("PD3").Last())
    End Sub

    <Fact>
    Public Sub ASerialThatIqcNeverMeasuredEndsPd1WithoutWritingTheCartridge()
        Dim serial As String = Jig.NewUnit()
        Dim form As Form = Jig.Open(2)
        Jig.Scan(serial)
        Assert.Equal("사용불가", WaitText(form, "txbCartridgePD1", "사용불가", 10))
        Assert.Equal("미측정", Text(form, "txbGradePD1"))
        ' A unit that IQC never graded is refused: its step stays 1 and P1_Date stays NULL.
        Assert.Equal({"1", Nothing}, {Stored("TestStep", serial), Stored("P1_Date", serial)})
    End Sub

    <Fact>
    Public Sub WithoutTheSerialJigPd1RecordsEveryUnitAsMaximum()
        Dim serial As String = InspectedUnit()
        ' With ten-capacitor mode off in the settings, the serial jig is not used.
        Dim form As Form = Jig.Open(2, tenCapacitors:=False)
        Assert.False(Run(Function() CType(Ctl(form, "ckbSerialUse"), CheckBox).Checked))
        Jig.Scan(serial)
        ' Any change from 11 ends the wait, so step 16 is checked rather than assumed.
        Assert.True(Ui.WaitFor(Function() Stored("TestStep", serial) <> "11", 10))
        ' Without the jig, the unit goes into the P0 columns as MAXIMUM SET, not into the P1
        ' columns.
        Assert.Equal({"16", "MAXIMUM", "SET", today}, {Stored("TestStep", serial), Stored("P0_Model", serial), Stored("P0_Type", serial), Stored("P0_Date", serial)})
    End Sub

    <Fact>
    Public Sub GradeStopCyclesTheGradeAndThe25mmCartridgeIsWrittenAsAlpha()
        Dim serial As String = InspectedUnit()
        Dim form As Form = Jig.Open(2)
        ' Each click moves the grade on: PRO, then EYE, then the idle caption.
        Click(form, "btnGradeStop")
        Assert.Equal("PRO", Text(form, "txbGradePD1"))
        Click(form, "btnGradeStop")
        Assert.Equal("EYE", Text(form, "txbGradePD1"))
        Click(form, "btnGradeStop")
        Assert.Equal("대기", Text(form, "txbGradePD1"))
        ' For a PRO unit, 25 mm writes the model ALPHA with type FACE.
        Check(form, "rdb25mm")
        Check(form, "ckbUseModelSelect", False)
        Jig.Scan(serial)
        Assert.True(Ui.WaitFor(Function() Stored("TestStep", serial) = "21", 20))
        Assert.Equal({"ALPHA", "FACE"}, {Stored("P1_Model", serial), Stored("P1_CartType", serial)})

        ' A body serial on 20mm with a grade below PRO is a LUX body, not the type of the unit before it.
        Dim unit As String = InspectedUnit()
        ' DITH is followed by the unit's digits after the first one, so DIT1234567 gives
        ' DITH234567, of the same length.
        Dim body As String = "DITH" & unit.Substring(4)
        ' Any row that already holds the body serial is removed, then the fresh unit's row is
        ' renamed to it with grade LUX.
        Jig.Query("DELETE FROM jomtCartridgeTbl WHERE PV_SN = @0", body)
        Jig.Query("UPDATE jomtCartridgeTbl SET PV_SN = @1, QC_Grade = 'LUX' WHERE PV_SN = @0", unit, body)
        Check(form, "rdb20mm")
        Jig.Scan(body)
        Assert.True(Ui.WaitFor(Function() Stored("TestStep", body) = "21", 20))
        ' A body serial gives type BODY, and the LUX grade becomes the model.
        Assert.Equal({"LUX", "BODY"}, {Stored("P1_Model", body), Stored("P1_CartType", body)})
    End Sub

    <Fact>
    Public Sub ModelSelectAsksForTheCartridgeModelBeforeItIsWritten()
        Dim serial As String = InspectedUnit()
        Dim form As Form = Jig.Open(2)
        Check(form, "rdb20mm")
        Check(form, "ckbUseModelSelect")
        ' A new default instance is made before the scan, so the test holds the dialog that the
        ' program will show.
        Dim dialog As Form = Run(Function() Jig.NewDialog("frmModelSelect"))
        Jig.Scan(serial)
        Assert.True(Ui.WaitFor(Function() Run(Function() dialog.Visible), 10))
        ' The dialog is still shown after two seconds, so it waits for a choice rather than
        ' closing by itself.
        Thread.Sleep(2000)
        Assert.True(Run(Function() dialog.Visible))
        ' It opens with no model chosen.
        Assert.Equal({"입력 대기", "False", "False"}, {Text(dialog, "txbModelSelectWindow"), Checked(dialog, "rdbModelProWindow").ToString(), Checked(dialog, "rdbModelLuxWindow").ToString()})
        ' Choosing LUX closes the dialog and writes LUX with type EYE.
        Check(dialog, "rdbModelLuxWindow")
        Assert.True(Ui.WaitFor(Function() Stored("TestStep", serial) = "21", 20))
        Assert.Equal({"LUX", "EYE"}, {Stored("P1_Model", serial), Stored("P1_CartType", serial)})

        ' The dialog opens again for the next unit, and a choice made before its first tick
        ' closes it too.
        Dim nextSerial As String = InspectedUnit()
        Jig.Scan(nextSerial)
        ' Waits for the same instance to be shown again and to be waiting for input.
        Assert.True(Ui.WaitFor(Function() Run(Function() dialog.Visible AndAlso Text(dialog, "txbModelSelectWindow") = "입력 대기"), 10))
        Check(dialog, "rdbModelProWindow")
        Assert.True(Ui.WaitFor(Function() Stored("TestStep", nextSerial) = "21", 20))
    End Sub

    <Fact>
    Public Sub ThePerformanceTestFailsAUnitOutsideTheErrorFactorAndOneNotInTheDatabase()
        Dim serial As String = InspectedUnit()
        Environment.SetEnvironmentVariable("VISA_READING", "1.90")
        Dim form As Form = Jig.Open(3)
        Check(form, "chbAutoMeasure", False)
        SetText(form, "txbPV_SN", serial)
        Click(form, "btnRunPD2")
        ' The unit is judged NG, yet the 1.9 measured is still stored.
        Assert.Equal("NG", Text(form, "txbJudge"))
        Assert.Equal("1.9", Stored("P2_Current", serial))

        ' Not judged against the current that the unit before it was measured with at IQC.
        Environment.SetEnvironmentVariable("VISA_READING", "1.78")
        ' The row is deleted first so the serial is surely absent.
        Jig.Query("DELETE FROM jomtCartridgeTbl WHERE PV_SN = 'DIT9999999'")
        SetText(form, "txbPV_SN", "DIT9999999")
        Click(form, "btnRunPD2")
        ' The unit is judged NG even though 1.78 matches the IQC current of the unit measured
        ' before it.
        Assert.Equal("NG", Text(form, "txbJudge"))
    End Sub

    <Fact>
    Public Sub DotInspectionTakesModesFromTheJigAndRegistersEachUnitWithAReason()
        Dim form As Form = Jig.Open(4)
        Device.Settings("press=[setctype 1]", Device.JigPort)
        Assert.True(Ui.WaitFor(Function() Checked(form, "rdbEye"), 10))
        ' [sethertz 2] selects mode 2.
        Device.Settings("press=[sethertz 2]", Device.JigPort)
        Assert.True(Ui.WaitFor(Function() Checked(form, "rdbMode2"), 10))
        ' Choosing face type by hand resets the mode to 1.
        Check(form, "rdbFace")
        Assert.True(Checked(form, "rdbMode1"))

        Check(form, "chbAutoMeasure", False)
        ' Two units check that registration works again after the first one.
        For Each serial As String In {InspectedUnit(), InspectedUnit()}
            Jig.Scan(serial)
            SetText(form, "txbPV_Freq", "7000")
            Check(form, "rdbCapacitor3")
            ' Choosing capacitor 3 shows 56 in the capacitor box.
            Assert.Equal("56", Text(form, "txbCapacitorPD3"))
            ' The first click moves to the register step.
            Click(form, "btnRunPD3")
            Assert.Equal("등록", Text(form, "btnRunPD3"))
            Check(form, "rdbDotFail")
            ' A fail needs a reason; the first one in the list is chosen.
            Run(Sub() CType(Ctl(form, "cboDotReason"), ComboBox).SelectedIndex = 0)
            Click(form, "btnRunPD3")
            Assert.Equal("실행", Text(form, "btnRunPD3"))
            ' Only the row that has a reason is read, and it must hold the fail result.
            Assert.Equal("불량", CStr(Jig.Query("SELECT Dot_Result FROM jomtDotMeasureTbl WHERE PV_SN = @0 AND Dot_Reason <> ''", serial)))
        Next
    End Sub
End Class
