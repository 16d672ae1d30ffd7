''' <summary>
''' Supplies GetTickCount as Environment.TickCount, the milliseconds since system start, which turns
''' negative after about 24.9 days.
''' </summary>
Module Module1
    Public Function GetTickCount() As Integer
        Return Environment.TickCount
    End Function
End Module
