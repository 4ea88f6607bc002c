''' <summary>
''' Times an interval between StartTimer and StopTimer calls, reporting the elapsed span's minute
''' and second parts.
''' </summary>
Public Class DaiTempo
    Public Inizio As Date
    Public Fine As Date
    Public Sub StartTimer()
        Inizio = Now
    End Sub
    Public Sub StopTimer()
        Fine = Now
    End Sub
    Public Function Minuti() As Integer
        ' Component, not total: 1h 05m 30s elapsed gives 5 here and 30 in Secondi.
        Return Fine.Subtract(Inizio).Minutes
    End Function
    Public Function Secondi() As Integer
        Return Fine.Subtract(Inizio).Seconds
    End Function
End Class
