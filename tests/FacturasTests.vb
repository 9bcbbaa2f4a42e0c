' The display values of facturas and recibos.AñoMesPago.
Public Class FacturasTests

    <Fact>
    Public Sub FacturaLeidaMuestraCajasPagadoClaseYDetalle()
        Dim tag = Unico()
        Dim idFactura As Integer
        Using bd = Conexion()
            Dim centro As New centrosacademicos With {.Descripcion = "Centro " & tag}
            Dim curso As New cursos With {.Descripcion = "INGLES " & tag, .CursoAcademico = "2024-2025", .Precio = 34, .FechaInicio = #9/1/2024#, .FechaFin = #6/30/2099#}
            Dim clase As New clases With {.Descripcion = "B1 Tarde " & tag, .cursos = curso, .FechaInicioClase = #9/1/2024#}
            Dim alumno As New alumnos With {.Nombre = "Ana", .Apellidos = "García " & tag, .centrosacademicos = centro}
            Dim matricula As New matriculas With {.alumnos = alumno, .cursos = curso, .Fecha = #9/1/2024#}
            alumno.alumnosclases.Add(New alumnosclases With {.clases = clase, .matriculas = matricula, .FechaInscripcion = #9/2/2024#})
            Dim libro As New productos With {.Codigo = "L" & tag, .Descripcion = "Libro Starter", .enumeraciones = Enumeracion(bd, "FAMPRO", "FAMPRO.LIBROS")}
            ' Paid is 34 minus 10 pending, which gives 24. The two receipts are in different
            ' boxes, so CajaPago reports several boxes.
            Dim factura As New facturas With {.alumnos = alumno, .matriculas = matricula, .centrosacademicos = centro, .Mes = 202403,
                .Importe = 34, .ImportePendiente = 10, .FechaPago = #3/15/2024#}
            factura.detallesfacturas.Add(New detallesfacturas With {.Concepto = "Mensualidad", .Cantidad = 1, .Precio = 30, .Importe = 30})
            ' This line has a blank Concepto, but the first line's "Mensualidad" names the detail,
            ' followed by " + Otros".
            factura.detallesfacturas.Add(New detallesfacturas With {.Concepto = "", .productos = libro, .Cantidad = 1, .Precio = 4, .Importe = 4})
            factura.recibos.Add(New recibos With {.Importe = 20, .FechaPago = #3/15/2024#, .cajas = New cajas With {.Descripcion = "Caja Norte " & tag}})
            factura.recibos.Add(New recibos With {.Importe = 4, .FechaPago = #11/2/2024 10:30:00 AM#, .cajas = New cajas With {.Descripcion = "Caja Sur " & tag}})
            bd.facturas.AddObject(factura)
            bd.SaveChanges()
            idFactura = factura.idFactura
        End Using
        Using bd = Conexion()
            Dim factura = bd.facturas.Single(Function(x) x.idFactura = idFactura)
            Assert.Equal("** VARIAS CAJAS **", factura.CajaPago)
            Assert.Equal(24, factura.ImportePagado)
            ' ClaseActual is the class description of the student's class followed by " * No
            ' Asignado *".
            Assert.Equal("B1 Tarde " & tag & " * No Asignado *", factura.ClaseActual)
            Assert.Equal("Mensualidad + Otros", factura.Detalle)
            ' Year, " -  ", then the month in two digits: November gives "11".
            Assert.Equal({"2024 -  03", "2024 -  11"}, factura.recibos.OrderBy(Function(r) r.FechaPago).Select(Function(r) r.AñoMesPago))
        End Using
    End Sub

    ''' <summary>
    ''' The id is set on both the receipt and its box, so unsaved receipts can be told apart by box
    ''' id.
    ''' </summary>
    Private Shared Function Recibo(idCaja As Integer, caja As String) As recibos
        Return New recibos With {.idCaja = idCaja, .cajas = New cajas With {.idCaja = idCaja, .Descripcion = caja}, .Importe = 10, .FechaPago = #1/10/2024#}
    End Function

    <Fact>
    Public Sub CajaPagoSegunPagoYCajasDeLosRecibos()
        Dim pendiente As New facturas
        pendiente.recibos.Add(Recibo(1, "Caja Norte"))
        ' Without FechaPago the invoice is pending, whatever its receipts are.
        Assert.Equal("** PENDIENTE PAGO **", pendiente.CajaPago)

        Dim una As New facturas With {.FechaPago = #1/10/2024#}
        una.recibos.Add(Recibo(1, "Caja Norte"))
        Assert.Equal("Caja Norte", una.CajaPago)

        Dim mismaCaja As New facturas With {.FechaPago = #1/10/2024#}
        mismaCaja.recibos.Add(Recibo(2, "Caja Sur"))
        mismaCaja.recibos.Add(Recibo(2, "Caja Sur"))
        ' Two receipts with the same idCaja count as one box, so its name is shown.
        Assert.Equal("Caja Sur", mismaCaja.CajaPago)

        Dim dos As New facturas With {.FechaPago = #1/10/2024#}
        dos.recibos.Add(Recibo(1, "Caja Norte"))
        dos.recibos.Add(Recibo(2, "Caja Sur"))
        Assert.Equal("** VARIAS CAJAS **", dos.CajaPago)

        ' Paid but with no receipt.
        Assert.Equal("** VARIAS CAJAS **", New facturas With {.FechaPago = #1/10/2024#}.CajaPago)
    End Sub

    <Fact>
    Public Sub ImportePagadoEsImporteMenosPendiente()
        Assert.Equal(24, New facturas With {.Importe = 34, .ImportePendiente = 10}.ImportePagado)
        Assert.Equal(0, New facturas With {.Importe = 40, .ImportePendiente = 40}.ImportePagado)
        ' A negative pending amount is not clamped: 40 - (-5) = 45.
        Assert.Equal(45, New facturas With {.Importe = 40, .ImportePendiente = -5}.ImportePagado)
    End Sub

    <Fact>
    Public Sub ClaseActualVaciaSinAlumnoOSinClase()
        Assert.Equal("", New facturas().ClaseActual)
        ' A student with no class rows gives an empty string.
        Assert.Equal("", New facturas With {.idAlumno = 1, .alumnos = New alumnos With {.idAlumno = 1}}.ClaseActual)
    End Sub

    <Fact>
    Public Sub DetalleSegunLasLineas()
        ' An invoice with no lines yields this fixed error text.
        Assert.Equal("ERROR FACTURA SIN DETALLES", New facturas().Detalle)

        Dim f = New facturas
        f.detallesfacturas.Add(Linea("Mensualidad"))
        Assert.Equal("Mensualidad", f.Detalle)

        f = New facturas
        ' A whitespace-only Concepto counts as blank, so the product description is used instead.
        f.detallesfacturas.Add(Linea("  ", "Libro Starter"))
        Assert.Equal("Libro Starter", f.Detalle)

        f = New facturas
        f.detallesfacturas.Add(Linea("", "Libro Starter"))
        f.detallesfacturas.Add(Linea("Mensualidad"))
        Assert.Equal("Libro Starter + Otros", f.Detalle)

        f = New facturas
        f.detallesfacturas.Add(Linea("Matrícula"))
        f.detallesfacturas.Add(Linea("Mensualidad"))
        f.detallesfacturas.Add(Linea("Libro"))
        ' Only the first line is named. Any number of further lines adds just " + Otros".
        Assert.Equal("Matrícula + Otros", f.Detalle)
    End Sub

    <Fact>
    Public Sub AñoMesPagoConElMesADosCifras()
        Assert.Equal("2024 -  03", New recibos With {.FechaPago = #3/15/2024#}.AñoMesPago)
        Assert.Equal("2023 -  12", New recibos With {.FechaPago = #12/31/2023 11:59:00 PM#}.AñoMesPago)
        ' The year is not padded: 999 stays "999".
        Assert.Equal("999 -  01", New recibos With {.FechaPago = New Date(999, 1, 1)}.AñoMesPago)
    End Sub

End Class
