' Builds views of one cash-box closing record and the box's live balance. MovimientosDelCierre
' turns the record's receipts, returned receipts and direct entries into display rows, sorts them
' by date, and adds the closing itself as the last row. SaldoActual works across the whole cash
' box, not just this record: it nets every movement that no closing has covered yet.
' DescripcionTipoMovimiento maps the numeric Tipo code of this record to a label.
Partial Public Class movimientoscaja
    Public ReadOnly Property MovimientosDelCierre As List(Of Movimientos)
        Get
            Dim movtos As New List(Of Movimientos)
            'Creamos un objeto Movimiento por cada recibo de pago
            '----------------------------------------------------
            Dim recibos As List(Of recibos) = Me.recibos.ToList
            ' A single counter numbers every row across all three loops and the closing row, so
            ' ids are unique within the list. They reflect the order rows were built in, not the
            ' final sorted order.
            Dim lineaMovtoContador = 0
            Dim m As Movimientos
            For Each r As recibos In recibos
                m = New Movimientos
                lineaMovtoContador += 1
                m.id = lineaMovtoContador
                ' An unset closing id becomes 0, so consumers never see Nothing here.
                m.idMovimientoCierre = If(r.idMovimientoCierre Is Nothing, 0, r.idMovimientoCierre)
                'Si es mensualidad...
                If r.facturas.Mes IsNot Nothing Then
                    If r.facturas.idAlumno Is Nothing Then
                        ' Mes packs year and month into one number: Mod 100 gives the month and
                        ' integer division by 100 gives the year. For example, 1207 gives month 7
                        ' and year 12.
                        m.Descripcion = "Recibo de " & r.facturas.RazonSocial & " Mensualidad: " & tsl5.Utilidades.MesCastellano(r.facturas.Mes Mod 100) & " " & (r.facturas.Mes \ 100).ToString
                    Else
                        m.Descripcion = "Recibo de " & r.facturas.alumnos.Nombre & " " & r.facturas.alumnos.Apellidos & " Mensualidad: " & tsl5.Utilidades.MesCastellano(r.facturas.Mes Mod 100) & " " & (r.facturas.Mes \ 100).ToString
                    End If
                Else
                    If r.facturas.idAlumno Is Nothing Then
                        m.Descripcion = "Recibo de " & r.facturas.RazonSocial
                    Else
                        m.Descripcion = "Recibo de " & r.facturas.alumnos.Nombre & " " & r.facturas.alumnos.Apellidos
                    End If
                    'El concepto:
                    If r.facturas.detallesfacturas.Count = 1 Then
                        If r.facturas.detallesfacturas.First.idProducto IsNot Nothing Then
                            m.Descripcion += " (" & (r.facturas.detallesfacturas.First.productos.Descripcion & " " & r.facturas.detallesfacturas.First.Concepto).Trim & ")"
                        Else
                            m.Descripcion += " (" & (r.facturas.detallesfacturas.First.Concepto).Trim & ")"
                        End If
                    Else
                        If r.facturas.detallesfacturas.Count > 1 Then
                            ' The product description is optional for the first line. The trim
                            ' removes the trailing space when the concept is empty.
                            m.Descripcion += " (" & (If(r.facturas.detallesfacturas.First.idProducto IsNot Nothing, r.facturas.detallesfacturas.First.productos.Descripcion & " ", "") & r.facturas.detallesfacturas.First.Concepto).Trim & " + OTROS)"
                        End If
                    End If
                End If
                If r.facturas.idCentroAcademico IsNot Nothing Then
                    m.CentroAcademico = r.facturas.centrosacademicos.Descripcion
                End If
                ' Receipts are pure inflows. The payment date dates the row, and the outflow is
                ' forced to 0.
                m.Fecha = r.FechaPago
                m.ImporteEntrada = r.Importe
                m.ImporteSalida = 0
                m.NumeroRecibo = r.idrecibo
                m.Tipo = Movimientos.ObtieneDescripcionTipoMovimiento(Utilidades.TipoMovimiento.RECIBO)
                m.Usuario = r.usuarios.Nombre
                movtos.Add(m)
            Next
            'Por cada devolución creamos un movimiento
            '----------------------------------------------
            Dim recibosDevueltos = Me.recibos1
            For Each rd As recibos In recibosDevueltos
                m = New Movimientos
                lineaMovtoContador += 1
                m.id = lineaMovtoContador
                ' Returns are matched against their own closing field, which is separate from the
                ' receipt's closing. A receipt and its return can therefore belong to different
                ' closings.
                m.idMovimientoCierre = If(rd.idMovimientoCierreDevolucion Is Nothing, 0, rd.idMovimientoCierreDevolucion)
                'Si es mensualidad
                If rd.facturas.Mes IsNot Nothing Then
                    ' Unlike receipts, return rows always name the invoice's RazonSocial, even
                    ' when the invoice has a student.
                    m.Descripcion = "Devolución Recibo de " & rd.facturas.RazonSocial & " Mensualidad: " & tsl5.Utilidades.MesCastellano(rd.facturas.Mes Mod 100) & " " & (rd.facturas.Mes \ 100).ToString
                Else
                    m.Descripcion = "Devolución Recibo de " & rd.facturas.RazonSocial
                End If
                ' A return is dated by its return date and posts the receipt amount as an outflow.
                ' It uses the usuarios1 user, not the user who took the payment.
                m.Fecha = rd.FechaDevolucion
                m.ImporteEntrada = 0
                m.ImporteSalida = rd.Importe
                m.NumeroRecibo = rd.idrecibo
                m.Tipo = Movimientos.ObtieneDescripcionTipoMovimiento(Utilidades.TipoMovimiento.DEVOLUCION_RECIBO)
                m.Usuario = rd.usuarios1.Nombre
                If rd.facturas.idCentroAcademico IsNot Nothing Then
                    m.CentroAcademico = rd.facturas.centrosacademicos.Descripcion
                End If
                movtos.Add(m)
            Next
            '-------------------------------------------------------------------------------------
            'Metemos las anotaciones insertadas directamente en el movimientoscaja
            '-------------------------------------------------------------------------------------
            For Each m2 In Me.movimientoscaja1
                m = New Movimientos
                lineaMovtoContador += 1
                m.id = lineaMovtoContador
                m.idMovimientoCierre = If(m2.idMovimientoCierre Is Nothing, 0, m2.idMovimientoCierre)
                m.Descripcion = m2.Descripcion
                m.Fecha = m2.Fecha
                m.ImporteSalida = m2.ImporteSalida
                m.ImporteEntrada = m2.ImporteEntrada
                m.Tipo = Movimientos.ObtieneDescripcionTipoMovimiento(m2.Tipo)
                m.Usuario = m2.usuarios.Nombre
                m.idMovimiento = m2.idMovimiento
                If m2.idCentroAcademico IsNot Nothing Then
                    m.CentroAcademico = m2.centrosacademicos.Descripcion
                End If
                movtos.Add(m)
            Next
            'Los ordenamos
            movtos = movtos.OrderBy(Function(x) x.Fecha).ThenBy(Function(x) x.Tipo).ToList
            'Añadimos el movimiento de cierre como última línea
            m = New Movimientos
            lineaMovtoContador += 1
            m.id = lineaMovtoContador
            ' For the closing row, idMovimientoCierre is set to this record's own idMovimiento.
            m.idMovimientoCierre = idMovimiento
            m.Descripcion = Descripcion
            m.Fecha = Fecha
            m.ImporteSalida = ImporteSalida
            m.ImporteEntrada = ImporteEntrada
            m.Tipo = Movimientos.ObtieneDescripcionTipoMovimiento(Tipo)
            m.Usuario = Me.usuarios.Nombre
            If idCentroAcademico IsNot Nothing Then
                m.CentroAcademico = Me.centrosacademicos.Descripcion
            End If
            movtos.Add(m)
            Return movtos
        End Get
    End Property
    ''' <summary>
    ''' Covers only movements still open, meaning no closing has absorbed them. For example, open
    ''' receipts of 100, open entries of 20, open outflows of 30 and open returns of 10 give
    ''' (20+100)-(30+10) = 80.
    ''' </summary>
    Public ReadOnly Property SaldoActual As Double
        Get
            'Lista los movimientos (recibos), que no han sido cerrados (no tienen idMovimientoCierre)
            '------------------------------------------------------------------------------------------
            Dim movimientos = Me.cajas.recibos.Where(Function(x) x.idMovimientoCierre Is Nothing).ToList
            '-------------------
            Dim importeIngresos = movimientos.Sum(Function(r) r.Importe)
            '------------------------------------------(+) Deducimos las devoluciones de recibo
            Dim deveoluciones = Me.cajas.recibos.Where(Function(x) x.idMovimientoCierreDevolucion Is Nothing And x.FechaDevolucion IsNot Nothing).ToList
            ' Returns are deducted at the receipt's full Importe.
            Dim importeDevoluciones = deveoluciones.Sum(Function(r) r.Importe)
            '-----------------------------------------(=)
            'Movimientos directos en la caja (movimientoscaja): sólo los que no son cierres y siguen abiertos
            '----------------------------------------------------------------------------------------------------------------
            Dim movimientosDirectos = Me.cajas.movimientoscaja.Where(Function(mv) mv.Tipo <> Utilidades.TipoMovimiento.CIERRE And mv.idMovimientoCierre Is Nothing)
            ' Closings are left out, so a closing's own amounts never add to the balance.
            ' Sum skips Nothing and gives 0 on an empty set.
            Dim entradasVarias = movimientosDirectos.Sum(Function(mv) mv.ImporteEntrada)
            Dim salidasVarias = movimientosDirectos.Sum(Function(mv) mv.ImporteSalida)
            '-----------------------------------------------------------------------
            Return (entradasVarias + importeIngresos) - (salidasVarias + importeDevoluciones)
        End Get
    End Property
    Public ReadOnly Property DescripcionTipoMovimiento As String
        Get
            'INGRESO / ENTRADA = 1, GASTO / SALIDA = 2, CIERRE = 3, RECIBO = 4, DEVOLUCION_RECIBO = 5, APERTURA = 6, TRASPASO_SALIDA = 7
            Select Case Me.Tipo
                Case 1
                    Return "INGRESO / ENTRADA"
                Case 2
                    Return "GASTO / SALIDA"
                Case 3
                    Return "CIERRE"
                Case 6
                    Return "APERTURA"
                Case 4
                    Return "RECIBO"
                Case 5
                    Return "DEVOLUCION DE RECIBO"
                Case 7
                    Return "TRASPASO A OTRA CAJA"
                Case Else
                    ' Any code outside 1 to 7 falls through to this placeholder label instead of
                    ' raising an error.
                    Return "** DESCONOCIDO **"
            End Select
        End Get

    End Property
End Class
