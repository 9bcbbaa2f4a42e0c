' calnoriaEntities.obtieneContexto and the stock procedures ActualizaProductosC/V.
Public Class ContextoTests

    <Fact>
    Public Sub ObtieneContextoDevuelveElContextoQueSigueALaEntidad()
        ' The centre is saved through one context and then read through two fresh ones, so neither
        ' reading context is the one that created it.
        Dim tag = Unico()
        Using bd = Conexion()
            bd.centrosacademicos.AddObject(New centrosacademicos With {.Descripcion = "Centro " & tag})
            bd.SaveChanges()
        End Using
        Using bd = Conexion(), otra = Conexion()
            Dim centro = bd.centrosacademicos.Single(Function(x) x.Descripcion = "Centro " & tag)
            ' The context returned is the one tracking that instance, and each context tracks its
            ' own copy of the same row.
            Assert.Same(bd, calnoriaEntities.obtieneContexto(centro))
            Assert.Same(otra, calnoriaEntities.obtieneContexto(otra.centrosacademicos.Single(Function(x) x.Descripcion = "Centro " & tag)))
            ' Added but not yet saved: already tracked by that context.
            Dim nuevo As New alumnos With {.Nombre = tag}
            bd.alumnos.AddObject(nuevo)
            Assert.Same(bd, calnoriaEntities.obtieneContexto(nuevo))
            ' Detached again: no context.
            bd.Detach(centro)
            Assert.Null(calnoriaEntities.obtieneContexto(centro))
        End Using
        ' An entity never attached to any context gives Nothing.
        Assert.Null(calnoriaEntities.obtieneContexto(New alumnos))
    End Sub

    ''' <summary>
    ''' A fresh context is used here so the stock comes from the database rather than from an object
    ''' already tracked in the test's context.
    ''' </summary>
    Private Shared Function Stock(idProducto As Integer) As Integer
        Using bd = Conexion()
            Return bd.productos.Single(Function(x) x.idProducto = idProducto).TotalStocks
        End Using
    End Function

    <Fact>
    Public Sub LosProcedimientosDeStockSumanYRestanCantidadPorFactor()
        Dim id As Integer
        Using bd = Conexion()
            ' The product starts with a stock of 10, and the steps below work from that value.
            Dim producto As New productos With {.Codigo = "P" & Unico(), .Descripcion = "Libro stock", .TotalStocks = 10,
                .enumeraciones = Enumeracion(bd, "FAMPRO", "FAMPRO.LIBROS")}
            bd.productos.AddObject(producto)
            bd.SaveChanges()
            id = producto.idProducto
        End Using
        Using bd = Conexion()
            ' A purchase adds Cantidad * Factor.
            Assert.Equal(1, bd.ActualizaProductosC(id, 2, 3))
            Assert.Equal(16, Stock(id))
            ' A sale takes it out, a return (Venta False) puts it back.
            Assert.Equal(1, bd.ActualizaProductosV(id, 4, True, 2))
            ' The sale takes out 4 × 2 = 8, so 16 becomes 8. The return then adds 1 × 1, so 8
            ' becomes 9.
            Assert.Equal(8, Stock(id))
            Assert.Equal(1, bd.ActualizaProductosV(id, 1, False, 1))
            Assert.Equal(9, Stock(id))
            ' A negative factor makes a purchase subtract: 5 × −1 = −5, so 9 becomes 4.
            Assert.Equal(1, bd.ActualizaProductosC(id, 5, -1))
            Assert.Equal(4, Stock(id))
        End Using
    End Sub

    <Fact>
    Public Sub LosProcedimientosDeStockSinProductoNoTocanNada()
        Using bd = Conexion()
            ' A missing id is sent as a typed NULL, which matches no row.
            Assert.Equal(0, bd.ActualizaProductosC(Nothing, 1, 1))
            Assert.Equal(0, bd.ActualizaProductosV(Nothing, 1, True, 1))
            ' An id that no row has changes nothing, so 0 rows are reported.
            Assert.Equal(0, bd.ActualizaProductosC(Integer.MaxValue, 1, 1))
        End Using
    End Sub

End Class
