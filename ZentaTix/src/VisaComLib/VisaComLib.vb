' TD_JIG's access to the VISA COM library, which is not to be had here: the work is handed on to
' the VISA stand-in in stubs/ (Ivi.Visa.Interop), which simulates the instrument.
Namespace VisaComLib
''' <summary>
''' A message-based session with an instrument, as ResourceManager.Open gives it.
''' </summary>
Friend Interface IMessage
    Inherits Ivi.Visa.Interop.IMessage
End Interface

Friend Class Session
    Inherits Ivi.Visa.Interop.Session
    Implements IMessage
    Sub New(resourceName As String)
        MyBase.New(resourceName)
    End Sub
End Class

Friend Class ResourceManager
    Sub New()
    End Sub
    Friend Function Open(resourceName As String) As Object
        Return New Session(resourceName)
    End Function
End Class

Friend Class FormattedIO488
    Sub New()
    End Sub
    Friend Property IO As IMessage
    Friend Sub WriteString(command As String)
        IO.WriteString(command)
    End Sub
    ''' <summary>
    ''' Returns the instrument's answer to the last query.
    ''' </summary>
    Friend Function ReadString() As String
        Return IO.ReadString()
    End Function
End Class
End Namespace
