Public Class ProductosTests

    ' Movements 50 and 20, 15 invoiced; a stocks row of 100 + id for every fixed centre but
    ' Los Palacios (1), in the order of the Stocks_ properties.
    <Fact>
    Public Sub UnidadesStocksPorCentroYCantidadInvertida()
        Dim centros = {1, 10, 7, 2, 4, 9, 5, 6, 12, 11, 3, 13}
        Dim id As Integer
        Using bd = Conexion()
            For Each c In centros
                bd.ExecuteStoreCommand("INSERT INTO centrosacademicos (idCentroAcademico, Descripcion) VALUES (@p0, @p1) ON DUPLICATE KEY UPDATE idCentroAcademico = idCentroAcademico", c, "Centro " & c)
            Next
            Dim p = Producto(bd, "FAMPRO.LIBROS")
            p.movimientosproductos.Add(New movimientosproductos With {.Cantidad = 50})
            p.movimientosproductos.Add(New movimientosproductos With {.Cantidad = 20})
            p.detallesfacturas.Add(New detallesfacturas With {.Concepto = "Libro", .Cantidad = 15})
            For Each c In centros.Skip(1)
                p.stocks.Add(New stocks With {.idCentroAcademico = c, .Unidades = 100 + c})
            Next
            bd.SaveChanges()
            id = p.idProducto
        End Using
        Using bd = Conexion()
            Dim p = bd.productos.Single(Function(x) x.idProducto = id)
            Assert.Equal(55, p.Unidades)
            Assert.Equal({0, 110, 107, 102, 104, 109, 105, 106, 112, 111, 103, 113},
                         {p.Stocks_LosPalacios, p.Stocks_LaNana, p.Stocks_Ecija, p.Stocks_Moron, p.Stocks_Marchena, p.Stocks_Marismillas,
                          p.Stocks_Trobal, p.Stocks_Maribañez, p.Stocks_Lantejuela, p.Stocks_Torrealba, p.Stocks_Campana, p.Stocks_SanIsidro})
            Assert.Equal({-50.0, -20.0}, p.movimientosproductos.OrderBy(Function(x) x.idMovimiento).Select(Function(x) x.CantidadInvertida))
        End Using
    End Sub

    ' +30 at centre A and +20 at B, 12 invoiced on an invoice of A.
    <Fact>
    Public Sub ActualizaProductoGuardaElTotalYElStockDeCadaCentro()
        Dim id As Integer
        Using bd = Conexion()
            Dim a As New centrosacademicos With {.Descripcion = "Stock A"}, b As New centrosacademicos With {.Descripcion = "Stock B"}
            Dim p = Producto(bd, "FAMPRO.LIBROS")
            p.movimientosproductos.Add(New movimientosproductos With {.Cantidad = 30, .centrosacademicos = a})
            p.movimientosproductos.Add(New movimientosproductos With {.Cantidad = 20, .centrosacademicos = b})
            p.detallesfacturas.Add(New detallesfacturas With {.Concepto = "Libro", .Cantidad = 12, .facturas = New facturas With {.centrosacademicos = a}})
            bd.SaveChanges()
            id = p.idProducto
        End Using
        Actualiza(id)
        Using bd = Conexion()
            Dim p = bd.productos.Single(Function(x) x.idProducto = id)
            Assert.Equal(38, p.TotalStocks)
            Assert.Equal({"Stock A 18", "Stock B 20"}, p.stocks.OrderBy(Function(x) x.idCentroAcademico).Select(Function(x) x.centrosacademicos.Descripcion & " " & x.Unidades))
        End Using
    End Sub

    ' A "solo stocks" product is recalculated too, and a row that exists is updated even to zero
    ' (no centre gets a new zero row); a product of any other family is left as it was.
    <Fact>
    Public Sub ActualizaProductoSoloEnSusFamilias()
        Dim idSolo, idOtro As Integer
        Using bd = Conexion()
            Dim a As New centrosacademicos With {.Descripcion = "Stock A"}
            Dim solo = Producto(bd, "FAMPRO.SOLOSTOCKS"), otro = Producto(bd, "FAMPRO.VARIOS")
            solo.movimientosproductos.Add(New movimientosproductos With {.Cantidad = 5, .centrosacademicos = a})
            solo.detallesfacturas.Add(New detallesfacturas With {.Concepto = "Libro", .Cantidad = 5, .facturas = New facturas With {.centrosacademicos = a}})
            solo.stocks.Add(New stocks With {.centrosacademicos = a, .Unidades = 9})
            solo.TotalStocks = 9
            otro.movimientosproductos.Add(New movimientosproductos With {.Cantidad = 5, .centrosacademicos = a})
            otro.TotalStocks = 3
            bd.SaveChanges()
            idSolo = solo.idProducto
            idOtro = otro.idProducto
        End Using
        Actualiza(idSolo)
        Actualiza(idOtro)
        Using bd = Conexion()
            Dim solo = bd.productos.Single(Function(x) x.idProducto = idSolo), otro = bd.productos.Single(Function(x) x.idProducto = idOtro)
            Assert.Equal({"0 Stock A 0"}, solo.stocks.Select(Function(x) solo.TotalStocks & " " & x.centrosacademicos.Descripcion & " " & x.Unidades))
            Assert.Equal(3, otro.TotalStocks)
            Assert.Empty(otro.stocks)
        End Using
    End Sub

    Private Shared Function Producto(bd As calnoriaEntities, familia As String) As productos
        Dim p As New productos With {.Descripcion = "Producto " & Unico(), .idFamilia = Enumeracion(bd, "FAMPRO", familia).idEnumeracion}
        bd.productos.AddObject(p)
        Return p
    End Function

    Private Shared Sub Actualiza(id As Integer)
        Using bd = Conexion()
            bd.productos.Single(Function(x) x.idProducto = id).ActualizaProducto(bd)
        End Using
    End Sub

End Class
