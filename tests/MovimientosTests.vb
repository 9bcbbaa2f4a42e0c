Public Class MovimientosTests

    <Fact>
    Public Sub DescripcionDeCadaTipo()
        Assert.Equal("TRASPASO A OTRA CAJA", Movimientos.ObtieneDescripcionTipoMovimiento(Utilidades.TipoMovimiento.TRASPASO))
        Assert.Equal("INGRESO / ENTRADA", Movimientos.ObtieneDescripcionTipoMovimiento(Utilidades.TipoMovimiento.INGRESO))
        Assert.Equal("DEVOLUCION DE RECIBO", Movimientos.ObtieneDescripcionTipoMovimiento(Utilidades.TipoMovimiento.DEVOLUCION_RECIBO))
    End Sub

    <Fact>
    Public Sub TipoSinNombreLanza()
        Dim ex = Assert.Throws(Of Exception)(Function() Movimientos.ObtieneDescripcionTipoMovimiento(CType(0, Utilidades.TipoMovimiento)))
        Assert.Equal("Tipo Movimiento no soportado", ex.Message)
    End Sub

End Class
