Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient

' JalleZa's frmTD_JIG for the tests: the program's default instance (My.Forms), which frmLogin,
' frmMqtt and frmModelSelect reach by its name, made and shown as the start does it. One serves the
' whole run: disposing it runs the program's exit, which ends the process.
Public Module Jig
    Private form As Form
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly program As Assembly = GetType(JalleZa.frmTD_JIG).Assembly
    Public ReadOnly SettingsFile As String = Path.Combine(Folder, "Config", "TD_Select_Config.ini")
    Public ReadOnly LabelFile As String = Path.Combine(Folder, "label.lbx")
    Public Const Topic As String = "welnodex/iqc"

    ' A station's settings line, in Read_ini's order: station, port, scope, delays and on-time, the
    ' grade windows, the ten capacitors, scope scale, method, PD2 factors, dummy shots, K windows,
    ' capacitor matching, 10-capacitor mode and the minimum current.
    Public Function Settings(station As Integer, Optional tenCapacitors As Boolean = True) As String
        Return station & "," & Device.JigPort & ",0x1797::CN56526457,10,2000,50,1.83,1.78,1.73,1.72,1.67,1.62,1.61,1.56,1.51," &
               "C1,C2,C3,C4,C5,C6,C7,C8,C9,C10,1E-3,0,0.5,0,AVG,0.05,0,100,100,0.05,2,300," &
               "1.83,1.78,1.73,1.72,1.67,1.62,1.61,1.56,1.51,1,2,3,4,5," & tenCapacitors & ",0.5"
    End Function

    ' Opens the form on a station: the first time as the start does, later as a user changes the
    ' station: 설정 and the password, then 나가기, which loads the settings again.
    Public Function Open(station As Integer, Optional tenCapacitors As Boolean = True) As Form
        Device.Start()
        Ui.Answers.Clear()
        Directory.CreateDirectory(Path.GetDirectoryName(SettingsFile))
        File.WriteAllText(SettingsFile, Settings(station, tenCapacitors) & vbCrLf)
        File.WriteAllText(Path.Combine(Folder, "Config", "TD_Select_Printer_Config.ini"), "PDF," & LabelFile & ",Code,Text,1,False" & vbCrLf)
        File.WriteAllText(Path.Combine(Folder, "Config", "TD_Mqtt_Config.ini"), "localhost," & Topic & vbCrLf)
        File.WriteAllText(LabelFile, "")
        If form Is Nothing Then
            form = Run(Function()
                           Dim start As Object = Activator.CreateInstance(program.GetType("JalleZa.My.MyApplication"), True)
                           start.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(start, Nothing)
                           Dim forms As Object = DefaultForms()
                           Dim main As Form = CType(forms.GetType().GetProperty("frmTD_JIG").GetValue(forms), Form)
                           main.Show()
                           Return main
                       End Function)
        Else
            Login(ConfigurationManager.AppSettings("SetupPassword"))
            Click(form, "btnSetup")
            Click(form, "btnSetupExit")
        End If
        Run(Sub()
                CType(Ctl(form, "chbAutoMeasure"), CheckBox).Checked = True
                CType(Ctl(form, "chbUseBarcode"), CheckBox).Checked = True
            End Sub)
        SyncLock Ui.Messages
            Ui.Messages.Clear()
        End SyncLock
        Return form
    End Function

    ' The program's default instances (My.Forms), one set for each thread: the UI thread's is the program's.
    Private Function DefaultForms() As Object
        Return program.GetType("JalleZa.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
    End Function

    ' A new default instance of the program's dialog (My.Forms), as the first one after a start.
    Public Function NewDialog(name As String) As Form
        Dim forms As Object = DefaultForms()
        Dim dialog As PropertyInfo = forms.GetType().GetProperty(name)
        dialog.SetValue(forms, Nothing)
        Return CType(dialog.GetValue(forms), Form)
    End Function

    ' A new T/D with its incoming values, as the supplier's data puts it in the database.
    Public Function NewUnit() As String
        Dim serial As String = "DIT" & (DateTime.Now.Ticks \ 10000 Mod 10000000).ToString("0000000")
        Query("REPLACE INTO jomtCartridgeTbl (PV_SN, PV_Date, PV_Frequency, PV_Impedance, PV_Capacitance, PV_Resistance) VALUES (@0, '2026-12-01', '7000', '52', '1.05', '3.2')", serial)
        Return serial
    End Function

    ' The day's log of a station ("IQC", "PD1", "PD3"). Save_CSV puts "LogData" right after the
    ' program's base folder, which the program's own start gives with a closing slash and the test
    ' runner without one.
    Public Function Log(station As String) As String()
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "LogData", station, Now.Year & "_" & Now.Month & "_" & Now.Day & ".csv")
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file), {})
    End Function

    ' A barcode scan: the operator clicks the serial box and the scanner types the characters into
    ' it at once. The status box is emptied first, so that the status this scan brings can be
    ' waited for. The scan is over when the form's scan timer has counted down and stopped: under
    ' Mono it ticks only as the UI thread wakes, so a scan left running would end in a later test.
    Public Sub Scan(text As String)
        SetText(form, "txbRun", "")
        Raise(form, "txbPV_SN", "OnClick")
        Run(Sub()
                Dim box As TextBox = CType(Ctl(form, "txbPV_SN"), TextBox)
                For Each c As Char In text
                    box.AppendText(c)
                Next
            End Sub)
        Dim timer As Timer = CType(form.GetType().GetField("_InputTimer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Timer)
        WaitFor(Function() Not Run(Function() timer.Enabled), 10)
    End Sub

    ' Types the password into the login dialog when it shows.
    Public Sub Login(password As String)
        Ui.Answers("frmLogin") = Sub(login)
                                     Ctl(login, "txbPassword").Text = password
                                     CType(Ctl(login, "btnLoginOk"), Button).PerformClick()
                                 End Sub
    End Sub

    ' The first value that a query of JalleZa's database gives (Nothing for NULL).
    Public Function Query(sql As String, ParamArray values As Object()) As Object
        Using connection As New MySqlConnection(ConfigurationManager.ConnectionStrings("JalleZa").ConnectionString)
            connection.Open()
            Dim command As New MySqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@" & i, values(i))
            Next
            Dim value As Object = command.ExecuteScalar()
            Return If(IsDBNull(value), Nothing, value)
        End Using
    End Function
End Module
