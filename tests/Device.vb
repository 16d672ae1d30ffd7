Imports System.IO

' The stand-ins the tests need: the serial device on /dev/ttyUSB0 and, for JalleZa's jig,
' /dev/ttyUSB1, and their settings files.
Public Module Device
    Public Const Port As String = "/dev/ttyUSB0"
    ' The second stand-in, for JalleZa's test jig, whose form stays open for the whole run.
    Public Const JigPort As String = "/dev/ttyUSB1"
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
        Settings("", JigPort)
        Process.Start("bash", Path.Combine(Root, "stubs", "serial-device.sh")).WaitForExit()
        started = True
    End Sub

    ' Settings of the serial device stand-in on that port (see stubs/DeviceSim), e.g. "mute=1".
    Public Sub Settings(lines As String, Optional onPort As String = Port)
        File.WriteAllText("/tmp/devsim-" & Path.GetFileName(onPort) & ".ini", lines)
    End Sub
End Module
