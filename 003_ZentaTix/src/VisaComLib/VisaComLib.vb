Namespace VisaComLib
Friend Class ResourceManager
    Sub New()
    End Sub
    Friend Function Open(v As String) As Object
    End Function
End Class

Friend Class FormattedIO488
    Sub New()
    End Sub
    Friend Function IO() As Object
    End Function
    Friend Sub WriteString(command As String)
    End Sub
    ''' <summary>
    ''' Returns Nothing because no value is assigned; callers must handle it.
    ''' </summary>
    Friend Function ReadString() As String
    End Function
End Class
End Namespace
