' Stand-in for the serial device that the programs talk to (cartridge and main unit, aging rack,
' TD jig and test jig). It is not the device: it keeps one stored value per command and answers in
' the device's line format. It runs on the far end of a socat pseudo-terminal pair (see
' serial-device.sh), whose path is its argument; the programs open the near end as a serial port.
' Settings, read again for every line and every second, from the file named as the far end plus
' ".ini" (e.g. /tmp/devsim-ttyUSB0.ini), one key=value a line:
'   mute=1         answer nothing at all
'   silent=3       aging channel 3 answers nothing
'   aerror=3,7     aging channel 3 reports error 7 on its next report
'   press=[line]   the jig sends this line once, as when its button is pressed (again on a change)
Imports System.IO
Imports System.Text
Imports System.Threading

Module DeviceSim
    Private output As FileStream
    Private settingsFile As String
    Private ReadOnly started As DateTime = DateTime.Now
    Private firstCommand As DateTime = DateTime.MinValue
    Private pressed As String = ""
    Private rfCount As Integer
    Private errCount As Integer

    ' One stored value per command, so a read returns what was written. rdstconf reads what
    ' wrstconf wrote; carttdsn the serial that cartinfo wrote.
    Private ReadOnly Store As New Dictionary(Of String, String) From {
        {"cartfreq", "7000"}, {"ctpower", "0"}, {"rshotcnt", "6100"}, {"tshotcnt", "6100"},
        {"cartmanu", "TELRANOR"}, {"ctmodel", "11"}, {"carttype", "1"}, {"cartsn", "2612000001"},
        {"frontsen", "0"}, {"rearsen", "0"}, {"ctabroad", "82"}, {"ctagency", "0"},
        {"wrstconf", "jomt,2612000001,10,82,0"}, {"runmode", "SERVICE"}, {"setfreq", "7000"},
        {"cartinfo", "none,0,0,0,0,0"}}

    ' Aging channels that run: channel -> shot count.
    Private ReadOnly Aging As New Dictionary(Of Integer, Integer)

    Sub Main(args As String())
        settingsFile = args(0) & ".ini"
        output = New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Dim input As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        Dim agingThread As New Thread(AddressOf AgingLoop) With {.IsBackground = True}
        agingThread.Start()
        Dim line As New StringBuilder
        Dim buffer(255) As Byte
        Do
            Dim count As Integer = input.Read(buffer, 0, buffer.Length)
            If count <= 0 Then
                Thread.Sleep(50)
                Continue Do
            End If
            For Each c As Char In Encoding.ASCII.GetString(buffer, 0, count)
                If c = vbLf Then
                    Dim text As String = line.ToString()
                    line.Clear()
                    If text.Trim() <> "" Then SyncLock Aging : Answer(text) : End SyncLock
                Else
                    line.Append(c)
                End If
            Next
        Loop
    End Sub

    Private Function Setting(key As String) As String
        If Not File.Exists(settingsFile) Then Return ""
        For Each entry As String In File.ReadAllLines(settingsFile)
            If entry.StartsWith(key & "=") Then Return entry.Substring(key.Length + 1).Trim()
        Next
        Return ""
    End Function

    ' Writes one reply line in one piece, ended as the request was (CRLF or LF).
    Private Sub Send(reply As String, crlf As Boolean)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(reply & If(crlf, vbCrLf, vbLf))
        SyncLock output
            output.Write(bytes, 0, bytes.Length)
            output.Flush()
        End SyncLock
    End Sub

    Private Sub Answer(request As String)
        Dim crlf As Boolean = request.EndsWith(vbCr)
        request = request.Trim()
        If Setting("mute") = "1" OrElse Not request.StartsWith("[") OrElse Not request.EndsWith("]") Then Exit Sub
        If firstCommand = DateTime.MinValue Then firstCommand = DateTime.Now
        Dim body As String = request.Substring(1, request.Length - 2)
        Dim space As Integer = body.IndexOf(" "c)
        Dim command As String = If(space < 0, body, body.Substring(0, space))
        Dim value As String = If(space < 0, "", body.Substring(space + 1))
        Dim reply As String = If(command.StartsWith("sb"), DeviceCommand(command.Substring(2), value), JigCommand(command, value))
        Console.WriteLine(request & " -> " & reply)
        If reply Is Nothing Then Exit Sub
        If reply.EndsWith(" fail") Then errCount += 1
        Send("[" & reply & "]", crlf)
    End Sub

    ' "[sb<cmd>]" reads the stored value, "[sb<cmd> <value>]" writes it.
    Private Function DeviceCommand(command As String, value As String) As String
        Select Case command
            Case "cartauth", "mainauth"
                Return command & " success"
            Case "rdstconf"
                Return command & " " & Store("wrstconf")
            Case "rdstinfo"
                Dim readyMs As Long = CLng((DateTime.Now - If(firstCommand = DateTime.MinValue, DateTime.Now, firstCommand)).TotalMilliseconds)
                Return command & " " & CLng((DateTime.Now - started).TotalMilliseconds) & "," & readyMs & "," & rfCount & "," & errCount & "," & Store("runmode")
        End Select
        If Not Store.ContainsKey(command) OrElse (value = "" AndAlso command = "wrstconf") Then Return command & " fail"
        If value = "" Then Return command & " " & Store(command)
        Store(command) = value
        Return command & " success"
    End Function

    ' Commands without the "sb" prefix: the TD jig, the aging rack and the test jig. Most answer
    ' with their value; cartinfo answers its fields with the frequency right-aligned in six
    ' places, where the jig's caller reads the type and the frequency.
    Private Function JigCommand(command As String, value As String) As String
        Dim fields As String() = value.Split(","c)
        Select Case command
            Case "setfreq"
                Store("setfreq") = value
                Return command & " " & value
            Case "getrdfrq"
                Return command & " " & Store("setfreq")
            Case "agenable"
                Dim channel As Integer = CInt(fields(0))
                If Setting("silent") = fields(0) Then Return Nothing
                If fields(1) = "1" Then Aging(channel) = 0 Else Aging.Remove(channel)
                Return "aenabler " & channel & "," & fields(1)
            Case "setrlone", "setrlsel"
                Return command & " " & value.Replace(" ", "")
            Case "runshot"
                rfCount += 1
                Return command & " " & value
            Case "getctcon"
                Return command & " 1"
            Case "cartauth"
                Return command & " success"
            Case "carttdsn"
                Return command & " " & Store("cartinfo").Split(","c)(0)
            Case "cartinfo"
                Store("cartinfo") = value
                Return command & " " & fields(0) & "," & fields(1) & "," & fields(2).PadLeft(6) & "," & String.Join(",", fields, 3, fields.Length - 3)
            Case "setsvfrq", "runbeep", "setmfreq", "rshdelay", "setctype", "setdtype", "sethertz", "setontim"
                Return command & " " & value
        End Select
        Return command & " fail"
    End Function

    ' Once a second each running aging channel reports its shot count and temperatures in tenths
    ' of a degree, rising with the shots; the rack reports its outside temperature. A jig button
    ' pressed in the settings sends its line.
    Private Sub AgingLoop()
        Do
            Thread.Sleep(1000)
            SyncLock Aging
                If Setting("press") <> pressed Then
                    pressed = Setting("press")
                    If pressed <> "" Then Send(pressed, True)
                End If
                If Aging.Count > 0 Then Send("[sendtemp 235]", True)
                For Each channel As Integer In Aging.Keys.ToList()
                    If Setting("silent") = CStr(channel) Then Continue For
                    Dim failure As String() = Setting("aerror").Split(","c)
                    If failure(0) = CStr(channel) AndAlso failure.Length > 1 Then
                        Aging.Remove(channel)
                        Send("[aerror " & channel & "," & failure(1) & "]", True)
                        Continue For
                    End If
                    Aging(channel) += 1
                    Dim shot As Integer = Aging(channel)
                    Send("[avalue " & channel & "," & shot & "," & (250 + 5 * shot) & "," & (240 + 5 * shot) & ",0]", True)
                Next
            End SyncLock
        Loop
    End Sub
End Module
