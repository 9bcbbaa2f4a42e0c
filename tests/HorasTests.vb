''' <summary>
''' Adds two time pairs, 1.5 hours and 1 hour, and expects a total of 2.5.
''' </summary>
Public Class HorasTests

    <Fact>
    Public Sub TotalHorasSumaLosPares()
        Dim h As New Horas()
        h.AñadePar(New TimeSpan(9, 0, 0), New TimeSpan(10, 30, 0))
        h.AñadePar(New TimeSpan(16, 0, 0), New TimeSpan(17, 0, 0))
        Assert.Equal(2.5, h.TotalHoras)
    End Sub

End Class
