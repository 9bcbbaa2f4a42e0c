''' <summary>
''' Builds a monthly economic summary for one academic year, running from September of the first
''' year through August of the second, with rows for each academic centre. For each centre it first
''' adds one row per course that has enrolments that year, holding monthly student counts, invoiced
''' totals and pending amounts. It then adds month-by-month rows for invoices without an enrolment,
''' for invoices with returned receipts and for cash movements. Monthly values go into properties
''' whose names end in the month number and are set by reflection. The shared mes and año counters
''' are reset before each monthly loop because each loop leaves them at September of the final year.
''' </summary>
Public Class ResumenEconomico
    Public Property CursoAcademico As String
    Public Property Fecha As Date
    ''' <summary>
    ''' Rows in output order: for each centre, its course rows come first, followed by the rows for
    ''' the other concepts.
    ''' </summary>
    Public Property Conceptos As New List(Of DetalleResumenEconomico)
    ''' <summary>
    ''' CursoAcademico is expected as two years joined by a hyphen, such as "2023-2024", and is
    ''' matched verbatim against cursos.CursoAcademico.
    ''' </summary>
    Public Shared Function GenerarResumenEconomico(ByVal bd As calnoriaEntities, ByVal CursoAcademico As String) As ResumenEconomico
        Dim resumen As New ResumenEconomico

        resumen.CursoAcademico = CursoAcademico
        resumen.Fecha = Now
        Dim centros = bd.centrosacademicos.ToList
        ' For "2023-2024" this gives 2024, and every monthly loop stops on reaching September of
        ' that year. A value without a hyphen makes the index throw, and a non-numeric part makes
        ' CInt throw.
        Dim añoFin As Integer = CInt(CursoAcademico.Split("-"c)(1))
        Dim año As Integer
        Dim mes As Integer
        Dim fechaInicio As Date
        Dim fechaFin As Date
        Dim consultaMes As Integer
        For Each centro In centros
            ' Each group holds one course's enrolments and becomes one row. The centre is taken
            ' from the student, not from the course.
            Dim gruposPorCurso = bd.matriculas.Where(Function(x) x.cursos.CursoAcademico = CursoAcademico And x.alumnos.idCentroAcademico = centro.idCentroAcademico).GroupBy(Function(x) x.idCurso).ToList()

            For Each grupo In gruposPorCurso
                mes = 9
                año = CInt(CursoAcademico.Split("-"c)(0))

                Dim detalleResumenEconomico = New DetalleResumenEconomico

                ' The row is added before it is filled, and it is filled in place through the same
                ' reference.
                resumen.Conceptos.Add(detalleResumenEconomico)

                detalleResumenEconomico.CentroAcademico = centro.Descripcion

                ' For "2023-2024" the passes run from 9/2023 to 8/2024. After August, mes becomes
                ' 9 and año is 2024, so the loop ends after twelve passes. The condition is
                ' checked after each pass, so at least one month is always processed.
                Do
                    fechaInicio = New Date(año, mes, 1)
                    fechaFin = New Date(año, mes, Date.DaysInMonth(año, mes))
                    ' The invoice period is encoded as year*100+month, so March 2024 gives 202403.
                    ' This is compared with facturas.Mes.
                    consultaMes = año * 100 + mes

                    detalleResumenEconomico.Concepto = grupo.First.cursos.Descripcion
                    ' Properties are looked up by name plus month number, so
                    ' DetalleResumenEconomico needs NumeroAlumnos1 to NumeroAlumnos12, and
                    ' likewise for TotalFacturado and ImportePendiente. An enrolment counts if it
                    ' started before the month's last day, so older enrolments count too, and was
                    ' not dropped by that day.
                    detalleResumenEconomico.GetType.GetProperty("NumeroAlumnos" & mes.ToString).SetValue(detalleResumenEconomico, grupo.Where(Function(x) x.Fecha < fechaFin AndAlso (x.FechaBaja Is Nothing OrElse x.FechaBaja > fechaFin)).Count)

                    Dim facturas As List(Of facturas)
                    ' Courses with price 0 take invoices by emission date within the month, and
                    ' other courses take them by their Mes period. Both branches keep only
                    ' invoices linked to an enrolment. The course filter runs on the loaded list
                    ' after ToList, and the Includes bring in the course and receipts that this
                    ' filter and the sums read.
                    If grupo.First.cursos.Precio = 0 Then
                        facturas = bd.facturas.Where(Function(x) x.FechaEmision >= fechaInicio _
                                                         And x.FechaEmision <= fechaFin _
                                                         And x.idCentroAcademico = centro.idCentroAcademico _
                                                         And x.idMatricula.HasValue).Include("matriculas.cursos").Include("recibos").ToList.Where(Function(x) x.matriculas.idCurso = grupo.First.idCurso).ToList
                    Else
                        facturas = bd.facturas.Where(Function(x) x.Mes = consultaMes _
                                                         And x.idCentroAcademico = centro.idCentroAcademico _
                                                         And x.idMatricula.HasValue).Include("matriculas.cursos").Include("recibos").ToList.Where(Function(x) x.matriculas.idCurso = grupo.First.idCurso).ToList
                    End If
                    Dim totalFacturado As Double = facturas.Sum(Function(x) x.Importe)
                    ' Only receipts paid by the month's end count as collected. For example,
                    ' invoices of 100 and 50 with 120 paid by the 31st leave 30 pending. A receipt
                    ' paid the next month still counts as pending in this month's figure.
                    Dim importeCobrado As Double = facturas.SelectMany(Function(x) x.recibos).Where(Function(x) x.FechaPago <= fechaFin).Sum(Function(x) x.Importe)
                    Dim importePendiente As Double = totalFacturado - importeCobrado
                    detalleResumenEconomico.GetType.GetProperty("TotalFacturado" & mes.ToString).SetValue(detalleResumenEconomico, totalFacturado)
                    detalleResumenEconomico.GetType.GetProperty("ImportePendiente" & mes.ToString).SetValue(detalleResumenEconomico, importePendiente)
                    mes += 1
                    ' Wraps from December to January of the next year.
                    If mes = 13 Then
                        mes = 1
                        año += 1
                    End If

                Loop While mes <> 9 Or año <> añoFin

            Next
            ' Restarts at September of the first year, because the course loop left the counters
            ' at September of añoFin.
            mes = 9
            año = CInt(CursoAcademico.Split("-"c)(0))
            Do
                ' A new row is created inside the loop here, so this concept gives twelve rows per
                ' centre, each with only its own month's properties filled.
                Dim detalleResumenEconomico = New DetalleResumenEconomico

                resumen.Conceptos.Add(detalleResumenEconomico)

                detalleResumenEconomico.CentroAcademico = centro.Descripcion
                fechaInicio = New Date(año, mes, 1)
                fechaFin = New Date(año, mes, Date.DaysInMonth(año, mes))
                consultaMes = año * 100 + mes
                detalleResumenEconomico.Concepto = "OTROS CONCEPTOS"
                ' No student count applies to this concept, so the month's count is set to
                ' Nothing.
                detalleResumenEconomico.GetType.GetProperty("NumeroAlumnos" & mes.ToString).SetValue(detalleResumenEconomico, Nothing)

                Dim facturas As List(Of facturas)
                ' Takes invoices issued in the month at this centre that have no enrolment. Their
                ' receipts are included for the collected sum below.
                facturas = bd.facturas.Where(Function(x) x.FechaEmision >= fechaInicio _
                                                 And x.FechaEmision <= fechaFin _
                                                 And x.idCentroAcademico = centro.idCentroAcademico _
                                                 And x.idMatricula Is Nothing).Include("recibos").ToList

                Dim totalFacturado As Double = facturas.Sum(Function(x) x.Importe)
                Dim importeCobrado As Double = facturas.SelectMany(Function(x) x.recibos).Where(Function(x) x.FechaPago <= fechaFin).Sum(Function(x) x.Importe)
                Dim importePendiente As Double = totalFacturado - importeCobrado
                detalleResumenEconomico.GetType.GetProperty("TotalFacturado" & mes.ToString).SetValue(detalleResumenEconomico, totalFacturado)
                detalleResumenEconomico.GetType.GetProperty("ImportePendiente" & mes.ToString).SetValue(detalleResumenEconomico, importePendiente)
                mes += 1
                If mes = 13 Then
                    mes = 1
                    año += 1
                End If


            Loop While mes <> 9 Or año <> añoFin
            ' Reset again, since the previous loop ended at September of añoFin.
            mes = 9
            año = CInt(CursoAcademico.Split("-"c)(0))
            Do
                Dim detalleResumenEconomico = New DetalleResumenEconomico

                resumen.Conceptos.Add(detalleResumenEconomico)

                detalleResumenEconomico.CentroAcademico = centro.Descripcion
                fechaInicio = New Date(año, mes, 1)
                fechaFin = New Date(año, mes, Date.DaysInMonth(año, mes))
                consultaMes = año * 100 + mes
                detalleResumenEconomico.Concepto = "RECIBOS DEVUELTOS"
                detalleResumenEconomico.GetType.GetProperty("NumeroAlumnos" & mes.ToString).SetValue(detalleResumenEconomico, Nothing)

                ' Starts from receipts that have a return date and whose invoice was issued in the
                ' month at this centre, then moves to those invoices. The totals are the invoices'
                ' full amounts, and pending is computed as for the other rows.
                Dim facturas As List(Of facturas) = bd.recibos.Where(Function(x) x.facturas.FechaEmision >= fechaInicio _
                                                                         And x.facturas.FechaEmision <= fechaFin _
                                                                         And x.facturas.idCentroAcademico = centro.idCentroAcademico _
                                                                         And x.FechaDevolucion IsNot Nothing).Select(Function(x) x.facturas).ToList

                Dim totalFacturado As Double = facturas.Sum(Function(x) x.Importe)
                Dim importeCobrado As Double = facturas.SelectMany(Function(x) x.recibos).Where(Function(x) x.FechaPago <= fechaFin).Sum(Function(x) x.Importe)
                Dim importePendiente As Double = totalFacturado - importeCobrado
                detalleResumenEconomico.GetType.GetProperty("TotalFacturado" & mes.ToString).SetValue(detalleResumenEconomico, totalFacturado)
                detalleResumenEconomico.GetType.GetProperty("ImportePendiente" & mes.ToString).SetValue(detalleResumenEconomico, importePendiente)
                mes += 1
                If mes = 13 Then
                    mes = 1
                    año += 1
                End If
            Loop While mes <> 9 Or año <> añoFin
            ' Reset for the cash-movement loop.
            mes = 9
            año = CInt(CursoAcademico.Split("-"c)(0))
            Do
                Dim detalleResumenEconomico = New DetalleResumenEconomico

                resumen.Conceptos.Add(detalleResumenEconomico)

                detalleResumenEconomico.CentroAcademico = centro.Descripcion
                fechaInicio = New Date(año, mes, 1)
                fechaFin = New Date(año, mes, Date.DaysInMonth(año, mes))
                consultaMes = año * 100 + mes
                detalleResumenEconomico.Concepto = "INGRESOS / GASTOS"
                detalleResumenEconomico.GetType.GetProperty("NumeroAlumnos" & mes.ToString).SetValue(detalleResumenEconomico, Nothing)

                Dim movimientos As List(Of movimientoscaja)
                ' Opening, closing and transfer movements are left out, so only income and expense
                ' movements are counted.
                movimientos = bd.movimientoscaja.Where(Function(x) x.Fecha >= fechaInicio _
                                                           And x.Fecha <= fechaFin _
                                                           And x.idCentroAcademico = centro.idCentroAcademico _
                                                           And x.Tipo <> Utilidades.TipoMovimiento.APERTURA _
                                                           And x.Tipo <> Utilidades.TipoMovimiento.CIERRE _
                                                           And x.Tipo <> Utilidades.TipoMovimiento.TRASPASO).ToList


                ' Each movement contributes entrada minus salida. Sum over nullable values skips
                ' Nothing and returns 0 for an empty list, so a month without movements gives 0. A
                ' movement with either side Nothing yields Nothing and adds nothing.
                Dim totalFacturado As Double = movimientos.Sum(Function(x) x.ImporteEntrada - x.ImporteSalida).Value
                Dim importeCobrado As Double = totalFacturado
                ' Cash movements are treated as already settled, so pending is fixed at 0.
                Dim importePendiente As Double = 0
                detalleResumenEconomico.GetType.GetProperty("TotalFacturado" & mes.ToString).SetValue(detalleResumenEconomico, totalFacturado)
                detalleResumenEconomico.GetType.GetProperty("ImportePendiente" & mes.ToString).SetValue(detalleResumenEconomico, importePendiente)
                mes += 1
                If mes = 13 Then
                    mes = 1
                    año += 1
                End If
            Loop While mes <> 9 Or año <> añoFin
        Next
        ' The result holds every centre's rows, in the order they were added.
        Return resumen
    End Function
End Class
