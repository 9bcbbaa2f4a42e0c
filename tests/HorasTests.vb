Public Class HorasTests

    <Fact>
    Public Sub TotalHorasSumaLosPares()
        Dim h As New Horas()
        h.AñadePar(New TimeSpan(9, 0, 0), New TimeSpan(10, 30, 0))
        h.AñadePar(New TimeSpan(16, 0, 0), New TimeSpan(17, 0, 0))
        Assert.Equal(2.5, h.TotalHoras)
    End Sub

    <Fact>
    Public Sub TotalHorasDeUnParInvertidoEsNegativo()
        Dim h As New Horas()
        h.AñadePar(New TimeSpan(10, 0, 0), New TimeSpan(9, 0, 0))
        Assert.Equal(-1.0, h.TotalHoras)
    End Sub

End Class
