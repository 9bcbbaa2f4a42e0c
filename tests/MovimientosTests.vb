''' <summary>
''' Tests cash movements from three angles. The text of each movement type comes both from the
''' shared function and from the entity property. MovimientosDelCierre lists what a closing
''' gathered, sorted by date with the closing last. SaldoActual gives the balance still open in a
''' till. Some tests save a graph and read the closing back through a new context; the others build
''' entities in memory only and call the same members on them.
''' </summary>
Public Class MovimientosTests

    <Fact>
    Public Sub DescripcionDeCadaTipo()
        Assert.Equal("TRASPASO A OTRA CAJA", Movimientos.ObtieneDescripcionTipoMovimiento(Utilidades.TipoMovimiento.TRASPASO))
        Assert.Equal("INGRESO / ENTRADA", Movimientos.ObtieneDescripcionTipoMovimiento(Utilidades.TipoMovimiento.INGRESO))
        Assert.Equal("DEVOLUCION DE RECIBO", Movimientos.ObtieneDescripcionTipoMovimiento(Utilidades.TipoMovimiento.DEVOLUCION_RECIBO))
    End Sub

    <Fact>
    Public Sub TipoSinNombreLanza()
        ' 0 is not a named type, so the function throws a plain Exception with this message.
        Dim ex = Assert.Throws(Of Exception)(Function() Movimientos.ObtieneDescripcionTipoMovimiento(CType(0, Utilidades.TipoMovimiento)))
        Assert.Equal("Tipo Movimiento no soportado", ex.Message)
    End Sub

    <Fact>
    Public Sub DescripcionDelTipoDeLaEntidadIgualQueLaDelEnumerado()
        ' For every type from 1 to 7, the entity property gives the same text as the shared
        ' function.
        For tipo = 1 To 7
            Assert.Equal(Movimientos.ObtieneDescripcionTipoMovimiento(CType(tipo, Utilidades.TipoMovimiento)), New movimientoscaja With {.Tipo = tipo}.DescripcionTipoMovimiento)
        Next
        Assert.Equal("APERTURA", New movimientoscaja With {.Tipo = 6}.DescripcionTipoMovimiento)
        ' Where the function would throw, as it does for 9 below, the property answers "**
        ' DESCONOCIDO **". It gives the same answer when the type is missing.
        For Each desconocido In {New Integer?(0), New Integer?(9), Nothing}
            Assert.Equal("** DESCONOCIDO **", New movimientoscaja With {.Tipo = desconocido}.DescripcionTipoMovimiento)
        Next
        Assert.Throws(Of Exception)(Function() Movimientos.ObtieneDescripcionTipoMovimiento(CType(9, Utilidades.TipoMovimiento)))
    End Sub

    ' A closing read back from the database, with a receipt, a refund and a manual entry.
    <Fact>
    Public Sub CierreLeidoListaSusMovimientosPorFechaYElCierreAlFinal()
        Dim tag = Unico()
        Dim idCierre, idRecibo, idDevolucion, idGasto As Integer
        Using bd = Conexion()
            Dim centro As New centrosacademicos With {.Descripcion = "Centro " & tag}
            Dim caja As New cajas With {.Descripcion = "Caja " & tag, .centrosacademicos = centro}
            Dim usuario As New usuarios With {.Usuario = "u" & tag, .Nombre = "Marta " & tag}
            Dim cierre As New movimientoscaja With {.cajas = caja, .centrosacademicos = centro, .usuarios = usuario, .Tipo = Utilidades.TipoMovimiento.CIERRE,
                .Fecha = #3/31/2024#, .Descripcion = "Cierre marzo", .ImporteEntrada = 60, .ImporteSalida = 0}
            Dim ana As New alumnos With {.Nombre = "Ana", .Apellidos = "García", .centrosacademicos = centro}
            Dim mensualidad As New facturas With {.alumnos = ana, .centrosacademicos = centro, .Mes = 202403, .Importe = 100}
            ' movimientoscaja ties the receipt to the closing that took it in.
            Dim recibo As New recibos With {.facturas = mensualidad, .cajas = caja, .Importe = 100, .FechaPago = #3/10/2024#, .usuarios = usuario, .movimientoscaja = cierre}
            Dim devuelta As New facturas With {.RazonSocial = "García, Ana", .centrosacademicos = centro, .Importe = 30}
            ' A refund is tied through the second pair of references, usuarios1 and
            ' movimientoscaja1, and it is dated by FechaDevolucion rather than FechaPago.
            Dim devolucion As New recibos With {.facturas = devuelta, .cajas = caja, .Importe = 30, .FechaPago = #2/10/2024#, .FechaDevolucion = #3/20/2024#,
                .usuarios1 = usuario, .movimientoscaja1 = cierre}
            ' A plain movement belongs to the closing through movimientoscaja2.
            Dim gasto As New movimientoscaja With {.cajas = caja, .centrosacademicos = centro, .usuarios = usuario, .Tipo = Utilidades.TipoMovimiento.GASTO,
                .Fecha = #3/15/2024#, .Descripcion = "Material", .ImporteEntrada = 0, .ImporteSalida = 10, .movimientoscaja2 = cierre}
            ' Adding the closing also saves the receipt, refund, movement, till, centre and user
            ' reachable from it.
            bd.movimientoscaja.AddObject(cierre)
            bd.SaveChanges()
            idCierre = cierre.idMovimiento
            idRecibo = recibo.idrecibo
            idDevolucion = devolucion.idrecibo
            idGasto = gasto.idMovimiento
        End Using
        Using bd = Conexion()
            Dim lineas = bd.movimientoscaja.Single(Function(x) x.idMovimiento = idCierre).MovimientosDelCierre
            Assert.Equal({"Recibo de Ana García Mensualidad: Marzo 2024", "Material", "Devolución Recibo de García, Ana", "Cierre marzo"}, lineas.Select(Function(l) l.Descripcion))
            ' Ids are given before sorting: receipts first, then refunds, then movements, then the
            ' closing. So 1, 2, 3, 4 become 1, 3, 2, 4 once sorted by date.
            Assert.Equal({1, 3, 2, 4}, lineas.Select(Function(l) l.id))
            Assert.Equal({"RECIBO", "GASTO / SALIDA", "DEVOLUCION DE RECIBO", "CIERRE"}, lineas.Select(Function(l) l.Tipo))
            Assert.Equal({#3/10/2024#, #3/15/2024#, #3/20/2024#, #3/31/2024#}, lineas.Select(Function(l) l.Fecha))
            ' Amounts come as text, and the refund's 30 appears as an exit.
            Assert.Equal({"100", "0", "0", "60"}, lineas.Select(Function(l) l.ImporteEntrada))
            Assert.Equal({"0", "10", "30", "0"}, lineas.Select(Function(l) l.ImporteSalida))
            ' Only the receipt and refund lines carry the receipt id, and only the movement line
            ' carries its own id; the closing line has 0 there.
            Assert.Equal(New Integer?() {idRecibo, Nothing, idDevolucion, Nothing}, lineas.Select(Function(l) l.NumeroRecibo))
            Assert.Equal({0, idGasto, 0, 0}, lineas.Select(Function(l) l.idMovimiento))
            Assert.All(lineas, Sub(l) Assert.Equal(idCierre, l.idMovimientoCierre))
            Assert.All(lineas, Sub(l) Assert.Equal("Marta " & tag, l.Usuario))
            Assert.All(lineas, Sub(l) Assert.Equal("Centro " & tag, l.CentroAcademico))
        End Using
    End Sub

    Private Shared Function Factura(Optional razonSocial As String = Nothing, Optional mes As Integer? = Nothing, Optional alumno As alumnos = Nothing) As facturas
        ' idAlumno follows the student when one is given and stays Nothing otherwise.
        Return New facturas With {.RazonSocial = razonSocial, .Mes = mes, .alumnos = alumno, .idAlumno = alumno?.idAlumno}
    End Function

    <Fact>
    Public Sub TextoDeCadaReciboYDevolucionDelCierre()
        Dim usuario As New usuarios With {.Nombre = "Marta"}
        Dim cierre As New movimientoscaja With {.idMovimiento = 50, .Tipo = 3, .Fecha = #1/31/2024#, .Descripcion = "Cierre enero", .usuarios = usuario, .ImporteEntrada = 0, .ImporteSalida = 0}
        ' With no detail lines but a month, the text adds "Mensualidad:" and the month in Spanish
        ' with its year, so 202401 gives "Enero 2024".
        Dim sinAlumno = Factura("Academia Sur SL", 202401)
        Dim unProducto = Factura("Librería Centro")
        ' With one line that has a product, the brackets hold the product and then the line's
        ' other text.
        unProducto.detallesfacturas.Add(Linea("2 uds", "Libro Starter"))
        ' With a student and no company name, the name shown is the student's first name and
        ' surnames.
        Dim unConcepto = Factura(alumno:=New alumnos With {.idAlumno = 7, .Nombre = "Luis", .Apellidos = "Pérez"})
        ' With one line and no product, the brackets hold the line's text trimmed of spaces.
        unConcepto.detallesfacturas.Add(Linea(" Excursión "))
        Dim varias = Factura("Colegio Norte")
        ' With several lines, the brackets hold the first line's product, or its concept when it
        ' has none, followed by " + OTROS".
        varias.detallesfacturas.Add(Linea("", "Diccionario"))
        varias.detallesfacturas.Add(Linea("Mensualidad"))
        Dim variasSinProducto = Factura("Colegio Sur")
        variasSinProducto.detallesfacturas.Add(Linea("Matrícula"))
        variasSinProducto.detallesfacturas.Add(Linea("", "Diccionario"))
        Dim sinLineas = Factura("Sin líneas")
        ' Each receipt is paid one day after the one before, so their lines keep this order.
        Dim dia = 1
        For Each f In {sinAlumno, unProducto, unConcepto, varias, variasSinProducto, sinLineas}
            cierre.recibos.Add(New recibos With {.facturas = f, .Importe = 10, .FechaPago = New Date(2024, 1, dia), .usuarios = usuario})
            dia += 1
        Next
        cierre.recibos1.Add(New recibos With {.facturas = sinAlumno, .Importe = 10, .FechaPago = #1/1/2024#, .FechaDevolucion = #1/20/2024#, .usuarios1 = usuario})
        ' This refund's invoice has only a student, and its line ends right after "Devolución
        ' Recibo de ", as the expected list shows.
        cierre.recibos1.Add(New recibos With {.facturas = unConcepto, .Importe = 10, .FechaPago = #1/3/2024#, .FechaDevolucion = #1/20/2024#, .usuarios1 = usuario})
        Dim lineas = cierre.MovimientosDelCierre
        Assert.Equal({
            "Recibo de Academia Sur SL Mensualidad: Enero 2024",
            "Recibo de Librería Centro (Libro Starter 2 uds)",
            "Recibo de Luis Pérez (Excursión)",
            "Recibo de Colegio Norte (Diccionario + OTROS)",
            "Recibo de Colegio Sur (Matrícula + OTROS)",
            "Recibo de Sin líneas",
            "Devolución Recibo de Academia Sur SL Mensualidad: Enero 2024",
            "Devolución Recibo de ",
            "Cierre enero"}, lineas.Select(Function(l) l.Descripcion))
        ' Lines of one day follow the order of their type text.
        Assert.Equal({"DEVOLUCION DE RECIBO", "DEVOLUCION DE RECIBO"}, lineas.Skip(6).Take(2).Select(Function(l) l.Tipo))
        ' No centre is set on these in-memory entities, so the receipt and refund lines have none.
        Assert.All(lineas.Take(8), Sub(l) Assert.Null(l.CentroAcademico))
        ' The closing's own line carries its idMovimiento, 50.
        Assert.Equal(50, lineas.Last.idMovimientoCierre)
    End Sub

    <Fact>
    Public Sub LineasDelMismoDiaPorTextoDelTipo()
        Dim usuario As New usuarios With {.Nombre = "Marta"}
        Dim cierre As New movimientoscaja With {.Tipo = 3, .Fecha = #1/1/2024#, .Descripcion = "Cierre", .usuarios = usuario, .ImporteEntrada = 0, .ImporteSalida = 0}
        For Each tipo In {Utilidades.TipoMovimiento.TRASPASO, Utilidades.TipoMovimiento.GASTO, Utilidades.TipoMovimiento.APERTURA, Utilidades.TipoMovimiento.INGRESO}
            ' Four movements and one receipt fall on the same day, each described by its type
            ' name.
            cierre.movimientoscaja1.Add(New movimientoscaja With {.Tipo = tipo, .Fecha = #1/10/2024#, .Descripcion = tipo.ToString, .usuarios = usuario, .ImporteEntrada = 1, .ImporteSalida = 0})
        Next
        ' Lines on the same day follow their type text: APERTURA, GASTO / SALIDA, INGRESO /
        ' ENTRADA, RECIBO for X, then TRASPASO A OTRA CAJA. The closing, though dated earlier,
        ' still comes last.
        cierre.recibos.Add(New recibos With {.facturas = Factura("X"), .Importe = 5, .FechaPago = #1/10/2024#, .usuarios = usuario})
        ' The closing goes last even when it is the oldest.
        Assert.Equal({"APERTURA", "GASTO", "INGRESO", "X", "TRASPASO", "Cierre"}, cierre.MovimientosDelCierre.Select(Function(l) l.Descripcion.Replace("Recibo de ", "")))
    End Sub

    <Fact>
    Public Sub CierreSinFechaNoSeListaPorqueLanza()
        Dim cierre As New movimientoscaja With {.Tipo = 3, .Descripcion = "Cierre", .usuarios = New usuarios With {.Nombre = "Marta"}, .ImporteEntrada = 0, .ImporteSalida = 0}
        ' With Fecha left as Nothing, the listing throws InvalidOperationException instead of
        ' returning lines.
        Assert.Throws(Of InvalidOperationException)(Function() cierre.MovimientosDelCierre)
    End Sub

    ' The open balance of a till read back from the database.
    <Fact>
    Public Sub SaldoActualDeUnaCajaLeida()
        Dim tag = Unico()
        Dim idCierre As Integer
        Using bd = Conexion()
            Dim caja As New cajas With {.Descripcion = "Caja " & tag}
            Dim factura As New facturas With {.RazonSocial = "Saldo " & tag, .Importe = 250}
            ' Asked on this closing, SaldoActual sums the whole till rather than what the closing
            ' gathered, and the closing's own 999 entry does not count.
            Dim cierre As New movimientoscaja With {.cajas = caja, .Tipo = 3, .Fecha = #2/29/2024#, .ImporteEntrada = 999, .ImporteSalida = 0}
            ' A second closing, used only for the refund of the fully closed receipt.
            Dim cierreDevolucion As New movimientoscaja With {.cajas = caja, .Tipo = 3, .Fecha = #2/29/2024#, .ImporteEntrada = 0, .ImporteSalida = 0}
            ' Each call builds a receipt on the same invoice and till; setting those references is
            ' enough to attach the receipt to both.
            Dim recibo = Function(importe As Double) New recibos With {.facturas = factura, .cajas = caja, .Importe = importe, .FechaPago = #2/1/2024#}
            recibo(100)
            recibo(50)
            ' Returned and not yet closed: counts in and out.
            Dim devueltoAbierto = recibo(25)
            devueltoAbierto.FechaDevolucion = #2/10/2024#
            ' Closed, then returned: only the refund is open.
            Dim devueltoCerrado = recibo(30)
            devueltoCerrado.movimientoscaja = cierre
            devueltoCerrado.FechaDevolucion = #3/2/2024#
            ' Closed, returned and the refund closed too.
            Dim todoCerrado = recibo(70)
            todoCerrado.movimientoscaja = cierre
            todoCerrado.FechaDevolucion = #2/20/2024#
            todoCerrado.movimientoscaja1 = cierreDevolucion
            ' The open entry of 20 and the open exit of 10 count. The 40 entry belongs to the
            ' closing and is left out. The opening's exit of Nothing counts as 0.
            For Each mv In {
                    New movimientoscaja With {.Tipo = 1, .ImporteEntrada = 20, .ImporteSalida = 0},
                    New movimientoscaja With {.Tipo = 2, .ImporteEntrada = 0, .ImporteSalida = 10},
                    New movimientoscaja With {.Tipo = 1, .ImporteEntrada = 40, .ImporteSalida = 0, .movimientoscaja2 = cierre},
                    New movimientoscaja With {.Tipo = 6, .ImporteEntrada = 5, .ImporteSalida = Nothing}}
                mv.cajas = caja
                mv.Fecha = #3/1/2024#
            Next
            ' Adding the till saves everything hanging from it, including both closings, which are
            ' never added directly.
            bd.cajas.AddObject(caja)
            bd.SaveChanges()
            idCierre = cierre.idMovimiento
        End Using
        Using bd = Conexion()
            Dim cierre = bd.movimientoscaja.Single(Function(x) x.idMovimiento = idCierre)
            ' (100 + 50 + 25 open receipts + 20 + 5 entries) - (10 exit + 25 + 30 open refunds)
            Assert.Equal(135, cierre.SaldoActual)
            ' Type 3 reads as CIERRE.
            Assert.Equal("CIERRE", cierre.DescripcionTipoMovimiento)
            ' An ordinal sort keeps the check independent of read order; the list holds the four
            ' movements plus the two closings.
            Assert.Equal({"APERTURA", "CIERRE", "CIERRE", "GASTO / SALIDA", "INGRESO / ENTRADA", "INGRESO / ENTRADA"},
                         cierre.cajas.movimientoscaja.Select(Function(m) m.DescripcionTipoMovimiento).OrderBy(Function(t) t, StringComparer.Ordinal))
        End Using
    End Sub

    <Fact>
    Public Sub SaldoActualDeUnaCajaSinNadaAbiertoEsCero()
        Dim caja As New cajas
        ' An empty till has nothing open, and the closing's own 80 is not counted.
        Dim cierre As New movimientoscaja With {.Tipo = 3, .ImporteEntrada = 80, .cajas = caja}
        Assert.Equal(0, cierre.SaldoActual)
        ' Rows with idMovimientoCierre set count as closed, so the balance stays 0.
        caja.movimientoscaja.Add(New movimientoscaja With {.Tipo = 2, .ImporteSalida = 15, .idMovimientoCierre = 1})
        caja.recibos.Add(New recibos With {.Importe = 40, .idMovimientoCierre = 1})
        Assert.Equal(0, cierre.SaldoActual)
    End Sub

End Class
