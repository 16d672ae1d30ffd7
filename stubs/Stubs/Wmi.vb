' Stand-in for WMI through System.Management (Mono's own System.Management only throws
' NotImplementedException). It is not WMI: it has the root\cimv2 namespace with one class,
' Win32_Printer, and answers "SELECT * FROM Win32_Printer" from this machine's CUPS printers
' (lpstat -p): Name is the CUPS queue name, WorkOffline is True when the queue is disabled.
Imports System.Text.RegularExpressions

Namespace Global.System.Management
    Public Class ManagementScope
        Private ReadOnly path As String

        Public Sub New(path As String)
            Me.path = path
        End Sub

        Public Sub Connect()
            If Not path.Replace("/"c, "\"c).EndsWith("root\cimv2", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("WMI stand-in: only the root\cimv2 namespace exists, not " & path)
            End If
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly query As String

        Public Sub New(query As String)
            Me.query = query
        End Sub

        ' Runs the query: each CUPS printer as a Win32_Printer object, in lpstat's order.
        Public Function [Get]() As List(Of ManagementObject)
            If Not Regex.IsMatch(query, "^\s*SELECT\s+\*\s+FROM\s+Win32_Printer\s*$", RegexOptions.IgnoreCase) Then
                Throw New NotSupportedException("WMI stand-in: only SELECT * FROM Win32_Printer is answered, not " & query)
            End If

            Dim info As New ProcessStartInfo("lpstat", "-p") With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            info.EnvironmentVariables("LC_ALL") = "C"
            Dim output As String
            Using lpstat As Process = Process.Start(info)
                output = lpstat.StandardOutput.ReadToEnd()
                lpstat.StandardError.ReadToEnd()
                lpstat.WaitForExit()
            End Using

            ' Lines such as "printer PDF is idle.  enabled since ..." or "printer PDF disabled since ...";
            ' no printers, or no CUPS scheduler, gives none.
            Dim printers As New List(Of ManagementObject)
            For Each line As String In output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim words As String() = line.Split(" "c)
                If words.Length >= 3 AndAlso words(0) = "printer" Then
                    Dim properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
                        {"Name", words(1)}, {"WorkOffline", words(2) = "disabled"}}
                    printers.Add(New ManagementObject(properties))
                End If
            Next
            Return printers
        End Function
    End Class

    Public Class ManagementObject
        Private ReadOnly properties As Dictionary(Of String, Object)

        Friend Sub New(properties As Dictionary(Of String, Object))
            Me.properties = properties
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return properties(propertyName)
            End Get
        End Property
    End Class
End Namespace
