Imports System.IO

' The stand-ins the tests need: the serial device on /dev/ttyUSB0 and its settings file.
Public Module Device
    Public Const Port As String = "/dev/ttyUSB0"
    Private started As Boolean

    Public ReadOnly Property Root As String
        Get
            Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
            Do Until Directory.Exists(Path.Combine(folder, "stubs"))
                folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
            Loop
            Return folder
        End Get
    End Property

    Public Sub Start()
        If started Then Exit Sub
        Settings("")
        Process.Start("bash", Path.Combine(Root, "stubs", "serial-device.sh")).WaitForExit()
        started = True
    End Sub

    ' Settings of the serial device stand-in (see stubs/DeviceSim), e.g. "mute=1".
    Public Sub Settings(lines As String)
        File.WriteAllText("/tmp/devsim.ini", lines)
    End Sub
End Module
