' Stand-in for the M2Mqtt library (uPLibrary.Networking.M2Mqtt). It is not that library: it is a
' small MQTT 3.1.1 client over TCP with only what the programs use. Connect sends CONNECT with a
' clean session and keep-alive 0 (the broker never drops the idle connection), Publish sends
' PUBLISH at QoS 0 only, Disconnect sends DISCONNECT. Nothing is read after the CONNACK.
Imports System.Net.Sockets
Imports System.Text

Namespace Global.uPLibrary.Networking.M2Mqtt
    Public Class MqttClient
        Private Const BrokerPort As Integer = 1883

        Private ReadOnly host As String
        Private tcp As TcpClient
        Private stream As NetworkStream
        Private connected As Boolean
        Private lastMessageId As UShort

        Public Sub New(brokerHostName As String)
            host = brokerHostName
        End Sub

        ' True after an accepted CONNECT until Disconnect, a failed write or the broker closing the
        ' connection (the broker sends nothing unasked, so readable with no data means closed).
        Public ReadOnly Property IsConnected As Boolean
            Get
                If connected AndAlso tcp.Client.Poll(0, SelectMode.SelectRead) AndAlso tcp.Client.Available = 0 Then
                    connected = False
                End If
                Return connected
            End Get
        End Property

        ' Opens the TCP connection (throws when the broker can't be reached), sends CONNECT and
        ' returns the CONNACK return code: 0 accepted, 1-5 refused.
        Public Function Connect(clientId As String) As Byte
            tcp = New TcpClient(host, BrokerPort)
            tcp.ReceiveTimeout = 10000
            stream = tcp.GetStream()

            Dim body As New List(Of Byte)
            AddString(body, "MQTT")
            body.Add(4)     ' protocol level 3.1.1
            body.Add(&H2)   ' connect flags: clean session
            body.Add(0)     ' keep-alive 0 seconds: off
            body.Add(0)
            AddString(body, clientId)
            Send(&H10, body)

            Dim connack(3) As Byte
            Dim got As Integer = 0
            While got < 4
                Dim n As Integer = stream.Read(connack, got, 4 - got)
                If n = 0 Then Throw New SocketException(CInt(SocketError.ConnectionReset))
                got += n
            End While
            If connack(0) <> &H20 OrElse connack(1) <> 2 Then Throw New InvalidOperationException("MQTT: no CONNACK from the broker")

            connected = (connack(3) = 0)
            If Not connected Then tcp.Close()
            Return connack(3)
        End Function

        ' Sends PUBLISH at QoS 0 and returns a message id (QoS 0 puts none on the wire).
        Public Function Publish(topic As String, message As Byte(), qosLevel As Byte, retain As Boolean) As UShort
            If qosLevel <> 0 Then Throw New NotSupportedException("MQTT stand-in: only QoS 0 is supported")
            Dim body As New List(Of Byte)
            AddString(body, topic)
            body.AddRange(message)
            Send(CByte(&H30 Or If(retain, 1, 0)), body)
            lastMessageId = CUShort(If(lastMessageId = UShort.MaxValue, 1, lastMessageId + 1))
            Return lastMessageId
        End Function

        Public Sub Disconnect()
            If IsConnected Then Send(&HE0, New List(Of Byte))
            connected = False
            If tcp IsNot Nothing Then tcp.Close()
        End Sub

        ' A UTF-8 string with its two-byte length, as in the variable header and payload.
        Private Shared Sub AddString(buffer As List(Of Byte), text As String)
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(text)
            buffer.Add(CByte(bytes.Length >> 8))
            buffer.Add(CByte(bytes.Length And &HFF))
            buffer.AddRange(bytes)
        End Sub

        ' Writes one packet: fixed header byte, remaining length (7 bits a byte, high bit = more), body.
        Private Sub Send(header As Byte, body As List(Of Byte))
            Dim packet As New List(Of Byte) From {header}
            Dim remaining As Integer = body.Count
            Do
                Dim digit As Integer = remaining Mod 128
                remaining \= 128
                packet.Add(CByte(If(remaining > 0, digit Or &H80, digit)))
            Loop While remaining > 0
            packet.AddRange(body)
            SyncLock Me
                Try
                    stream.Write(packet.ToArray(), 0, packet.Count)
                Catch
                    connected = False
                    Throw
                End Try
            End SyncLock
        End Sub
    End Class
End Namespace
