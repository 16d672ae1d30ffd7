' Stand-in for the VISA COM library (Ivi.Visa.Interop) and the USB oscilloscope behind it. It is
' neither: ResourceManager.Open gives a session for any USB instrument resource name, and the
' session answers the SCPI that the programs send as a simple simulated instrument does.
' Settings, read from the environment at each query:
'   VISA_READING   the voltage that MEASure:VAVerage?, VMAX? and VTOP? answer (default 1.78)
'   VISA_ERROR     an error that each new session queues, e.g. -113,"Undefined header"
Imports System.Runtime.InteropServices

Namespace Global.Ivi.Visa.Interop
    Public Enum AccessMode
        NO_LOCK = 0
        EXCLUSIVE_LOCK = 1
        SHARED_LOCK = 2
    End Enum

    Public Interface IMessage
        Sub Clear()
        Property Timeout As Integer
        Sub WriteString(data As String)
        Function ReadString() As String
    End Interface

    Public Class ResourceManager
        Public Function Open(resourceName As String, Optional mode As AccessMode = AccessMode.NO_LOCK,
                             Optional openTimeout As Integer = 2000, Optional optionString As String = "") As Object
            Return New Session(resourceName)
        End Function
    End Class

    Public Class FormattedIO488
        Public Property IO As IMessage

        Public Sub WriteString(data As String, Optional flushAndEND As Boolean = True)
            IO.WriteString(data)
        End Sub

        Public Function ReadString() As String
            Return IO.ReadString()
        End Function

        Public Sub FlushWrite(Optional sendEND As Boolean = True)
        End Sub

        Public Sub FlushRead()
            IO.Clear()
        End Sub
    End Class

    ' A session with the simulated instrument: a write queues the answer to a query, a read takes it.
    Public Class Session
        Implements IMessage

        Private ReadOnly resource As String
        Private ReadOnly answers As New Queue(Of String)
        Private ReadOnly errors As New Queue(Of String)

        Public Sub New(resourceName As String)
            If Not resourceName.StartsWith("USB") OrElse Not resourceName.ToUpper().EndsWith("::INSTR") Then
                Throw New COMException("VI_ERROR_RSRC_NFOUND: Insufficient location information or the requested device or resource is not present in the system.")
            End If
            resource = resourceName
            Dim queued As String = Environment.GetEnvironmentVariable("VISA_ERROR")
            If Not String.IsNullOrEmpty(queued) Then errors.Enqueue(queued)
        End Sub

        Public Property Timeout As Integer = 2000 Implements IMessage.Timeout

        Public Sub Clear() Implements IMessage.Clear
            answers.Clear()
        End Sub

        Public Sub WriteString(data As String) Implements IMessage.WriteString
            Dim command As String = data.Trim().ToUpper()
            Select Case command
                Case "*IDN?"
                    answers.Enqueue("VISA STAND-IN,SIMULATED OSCILLOSCOPE," & resource & ",1.0")
                Case "*CLS"
                    errors.Clear()
                Case ":SYSTEM:ERROR?", ":SYST:ERR?"
                    answers.Enqueue(If(errors.Count > 0, errors.Dequeue(), "+0,""No error"""))
                Case ":TER?"
                    answers.Enqueue("+1")
                Case ":OPEREGISTER:CONDITION?"
                    answers.Enqueue("+32")
                Case "MEASURE:VAVERAGE?", "MEASURE:VMAX?", "MEASURE:VTOP?"
                    answers.Enqueue(If(Environment.GetEnvironmentVariable("VISA_READING"), "1.78"))
                Case Else
                    If command.EndsWith("?") Then errors.Enqueue("-113,""Undefined header""")
            End Select
        End Sub

        Public Function ReadString() As String Implements IMessage.ReadString
            If answers.Count = 0 Then Throw New COMException("VI_ERROR_TMO: Timeout expired before operation completed.")
            Return answers.Dequeue() & vbLf
        End Function
    End Class
End Namespace
