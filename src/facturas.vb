' Extends the facturas entity with read-only display properties and a private routine that builds
' monthly tuition invoice candidates. The properties derive text and amounts from the invoice's
' receipts, student and detail lines. Generarfacturas reads enrolments active in a given month
' from the calnoriaEntities context, skips those already invoiced, and fills new facturas with one
' detail line each, wrapped in facturasSeleccionable items. When a BackgroundWorker is passed, it
' reports per-student progress through TareaProgreso objects and can be cancelled between
' enrolments.
Imports tsl5.Extensiones
Imports tsl5.Utilidades
Imports tsWPF

Partial Public Class facturas

    ''' <summary>
    ''' Shows the cash register of the payment: a pending marker while FechaPago is empty, the first
    ''' receipt's register when all receipts share one idCaja, and a multiple-registers marker
    ''' otherwise.
    ''' </summary>
    Public ReadOnly Property CajaPago As String
        Get
            If Me.FechaPago.HasValue Then
                ' With a payment date but no receipts, GroupBy yields zero groups, so this branch
                ' is skipped and the multiple-registers marker is returned.
                If Me.recibos.Count = 1 OrElse Me.recibos.GroupBy(Function(x) x.idCaja).Count = 1 Then
                    Return Me.recibos.First.cajas.Descripcion
                Else
                    Return "** VARIAS CAJAS **"
                End If
            Else
                Return "** PENDIENTE PAGO **"
            End If
        End Get
    End Property


    ''' <summary>
    ''' Amount already paid, derived as the gap between the total and what is still owed; e.g.
    ''' Importe 40 and ImportePendiente 15 give 25.
    ''' </summary>
    Public ReadOnly Property ImportePagado As Double
        Get
            Return Me.Importe - Me.ImportePendiente
        End Get
    End Property


    Public ReadOnly Property ClaseActual As String
        Get
            ' Without a student id or a current class for the student, an empty string is returned
            ' instead of reading through a missing navigation.
            If Me.idAlumno IsNot Nothing AndAlso Me.alumnos.ClaseActual IsNot Nothing Then
                Return Me.alumnos.ClaseActual.DescripcionDetallada
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' One-line summary of the invoice lines: the first line's concept, or its product description
    ''' when the concept is blank, plus " + Otros" when there are several lines.
    ''' </summary>
    Public ReadOnly Property Detalle As String
        Get
            If Me.detallesfacturas.Count = 0 Then
                Return "ERROR FACTURA SIN DETALLES"
            End If
            If Me.detallesfacturas.Count = 1 Then
                ' The single-line case trims before testing, so a whitespace-only concept falls
                ' back to the product description; the multi-line test below does not trim.
                If Me.detallesfacturas.First.Concepto.NothingAVacio.Trim <> "" Then
                    Return Me.detallesfacturas.First.Concepto
                Else
                    Return Me.detallesfacturas.First.productos.Descripcion
                End If
            End If
            If Me.detallesfacturas.First.Concepto.NothingAVacio <> "" Then
                Return Me.detallesfacturas.First.Concepto & " + Otros"
            Else
                Return Me.detallesfacturas.First.productos.Descripcion & " + Otros"
            End If
        End Get
    End Property


    ''' <summary>
    ''' Returns the invoice candidates for the month Mes of Año, dated FechaFactura, for the centre
    ''' in Me.idCentroAcademico (0 means every centre). The invoices are built here but this method
    ''' does not add them to bd.
    ''' </summary>
    Private Function Generarfacturas(bd As calnoriaEntities, Mes As Integer, Año As Integer, FechaFactura As Date, Optional Worker As ComponentModel.BackgroundWorker = Nothing) As List(Of facturasSeleccionable)
        Try
            Dim listafacturas As New List(Of facturasSeleccionable)
            ' Packs year and month into one number that matches facturas.Mes; e.g. Año 2024, Mes 6
            ' gives 202406.
            Dim AñoMes As Integer = Año * 100 + Mes
            Dim AñoMesAnterior As Integer
            Dim AñoMesAnteriorFin As Integer = -1
            ' Only for June is a previous key set, to September of the prior year; e.g. 202406
            ' gives 202309. In other months it stays 0.
            If AñoMes Mod 100 = 6 Then
                AñoMesAnterior = ((AñoMes \ 100) - 1) * 100 + 9
            End If
            Dim PrimerDiaMes As New Date(Año, Mes, 1)
            Dim UltimoDiaMes As New Date(PrimerDiaMes.Year, PrimerDiaMes.Month, Date.DaysInMonth(PrimerDiaMes.Year, PrimerDiaMes.Month))

            Dim listamatriculas As List(Of matriculas)
            ' Both queries select enrolments whose course overlaps the month, that began before
            ' its last day, and where neither the enrolment nor the student was dropped by that
            ' day, ordered by surname then name. The second also restricts by the student's
            ' centre.
            If Me.idCentroAcademico = 0 Then
                listamatriculas = bd.matriculas.Include("cursos.enumeraciones").Include("alumnos.facturas").Include("alumnos.municipios.provincias").Include("alumnos.centrosacademicos").Where(Function(m) m.cursos.FechaInicio <= UltimoDiaMes AndAlso
                                                                                                                                                m.cursos.FechaFin >= PrimerDiaMes AndAlso
                                                                                                                                                m.Fecha < UltimoDiaMes AndAlso
                                                                                                                                                (m.FechaBaja Is Nothing OrElse m.FechaBaja > UltimoDiaMes) AndAlso
                                                                                                                                                (m.alumnos.FechaBaja Is Nothing OrElse m.alumnos.FechaBaja > UltimoDiaMes)).OrderBy(Function(m) m.alumnos.Apellidos).ThenBy(Function(m) m.alumnos.Nombre).ToList 'Fecha< para que salgan las matriculas antiguas
            Else
                listamatriculas = bd.matriculas.Include("cursos.enumeraciones").Include("alumnos.facturas").Include("alumnos.municipios.provincias").Include("alumnos.centrosacademicos").Where(Function(m) m.alumnos.idCentroAcademico = Me.idCentroAcademico AndAlso
                                                                                                                                                     m.cursos.FechaInicio <= UltimoDiaMes AndAlso
                                                                                                                                                     m.cursos.FechaFin >= PrimerDiaMes AndAlso
                                                                                                                                                     m.Fecha < UltimoDiaMes AndAlso
                                                                                                                                                     (m.FechaBaja Is Nothing OrElse m.FechaBaja > UltimoDiaMes) AndAlso
                                                                                                                                                     (m.alumnos.FechaBaja Is Nothing OrElse m.alumnos.FechaBaja > UltimoDiaMes)).OrderBy(Function(m) m.alumnos.Apellidos).ThenBy(Function(m) m.alumnos.Nombre).ToList 'Fecha< para que salgan las matriculas antiguas
            End If

            ' Both product lookups use First, so a missing code throws and ends the run through
            ' the catch below.
            Dim detallePrecio As productos = (From p In bd.productos Where p.Codigo = "CURMENCI").First
            Dim DetallePrecioSi As productos = (From p In bd.productos Where p.Codigo = "CURMENSI").First

            Dim Total As Integer = listamatriculas.Count
            Dim Contador As Integer = 0
            Dim tarea As TareaProgreso = Nothing
            For Each matricula In listamatriculas
                '#Generar Facturas para cada matrícula

                If Worker IsNot Nothing AndAlso Worker.CancellationPending Then
                    ' This exact message is the cancellation marker; the catch block tests for it
                    ' to skip error reporting.
                    Throw New Exception("PROCESO_CANCELADO")
                End If
                Contador += 1
                tarea = New TareaProgreso With {.id = Contador, .Progreso = 0, .Tipo = TiposTareaProgresoEnum.Barra, .Descripcion = "Generando Factura de  " & matricula.alumnos.Nombre & " " & matricula.alumnos.Apellidos, .FechaInicio = Now}
                If Worker IsNot Nothing Then
                    ' The percentage is computed as a Double and converted to Integer for
                    ' ReportProgress; e.g. student 1 of 3 gives 33.33, reported as 33. Total is at
                    ' least 1 inside the loop.
                    Worker.ReportProgress(((Contador * 100 / Total)), tarea)
                End If

                Dim PrecioCurso As Double = CDbl(matricula.cursos.Precio)
                ' A per-enrolment special price, when present, replaces the course price.
                If Not matricula.PrecioCursoEspecial Is Nothing Then
                    PrecioCurso = CDbl(matricula.PrecioCursoEspecial)
                End If
                Dim EsMensual As Boolean = matricula.cursos.enumeraciones.Codigo = "FORCOB.MENSUAL"
                Dim EsMensualSCA As Boolean = matricula.cursos.enumeraciones.Codigo = "FORCOB.MENSUALSCA"
                ' Only enrolments with a positive price and a monthly billing form produce
                ' invoices.
                If PrecioCurso > 0 And (EsMensual Or EsMensualSCA) Then
                    Dim noGeneraFactura As Boolean
                    If EsMensual Or EsMensualSCA Then
                        If AñoMes > 0 Then
                            ' noGeneraFactura is True when no matching invoice exists, meaning one
                            ' must be created. For the SCA form in June, an invoice keyed to the
                            ' previous September also counts; e.g. an existing 202309 invoice
                            ' suppresses 202406.
                            If AñoMesAnterior > 0 And EsMensualSCA Then
                                noGeneraFactura = (From f In bd.facturas Where f.idMatricula = matricula.idmatricula AndAlso (f.Mes = AñoMesAnterior Or f.Mes = AñoMes)).Count = 0
                            Else
                                noGeneraFactura = (From f In bd.facturas Where f.idMatricula = matricula.idmatricula AndAlso f.Mes = AñoMes).Count = 0
                            End If
                        Else
                            noGeneraFactura = False
                        End If
                    Else
                        noGeneraFactura = (From f In bd.facturas Where f.idMatricula = matricula.idmatricula).Count = 0
                    End If
                    'no generar si ya está generada. las de TRIMESTRE3 hasta Abril sólo se generan una vez
                    If noGeneraFactura Then
                        ' Billing identity starts from the student's own data and is overwritten
                        ' field by field below with any non-blank billing-specific value.
                        Dim FacturaSeleccionable As New facturasSeleccionable
                        Dim Factura As New facturas
                        Dim LineaFactura As New detallesfacturas
                        LineaFactura.Cantidad = 1
                        Factura.FechaEmision = FechaFactura
                        Factura.idMatricula = matricula.idmatricula
                        Factura.idAlumno = matricula.idAlumno
                        Factura.DocumentoIdentidad = matricula.alumnos.DocumentoIdentidad
                        Factura.RazonSocial = matricula.alumnos.Apellidos & ", " & matricula.alumnos.Nombre
                        If Not matricula.alumnos.municipios Is Nothing Then
                            Factura.Municipio = matricula.alumnos.municipios.Nombre
                        End If
                        If Not matricula.alumnos.municipios Is Nothing Then
                            Factura.Provincia = matricula.alumnos.municipios.provincias.Nombre
                        End If
                        Factura.CodigoPostal = matricula.alumnos.CodigoPostal
                        Factura.Direccion = matricula.alumnos.Direccion
                        If matricula.alumnos.DocumentoIdentidadFacturacion.NothingAVacio <> "" Then
                            Factura.DocumentoIdentidad = matricula.alumnos.DocumentoIdentidadFacturacion
                        End If
                        If matricula.alumnos.RazonSocialFacturacion.NothingAVacio <> "" Then
                            Factura.RazonSocial = matricula.alumnos.RazonSocialFacturacion
                        End If
                        ' A billing municipality code switches both municipality and province to
                        ' the municipios1 navigation.
                        If matricula.alumnos.CodigoMunicipioFacturacion.NothingAVacio <> "" Then
                            Factura.Municipio = matricula.alumnos.municipios1.Nombre
                        End If
                        If matricula.alumnos.CodigoMunicipioFacturacion.NothingAVacio <> "" Then
                            Factura.Provincia = matricula.alumnos.municipios1.provincias.Nombre
                        End If
                        If matricula.alumnos.CodigoPostalFacturacion.NothingAVacio <> "" Then
                            Factura.CodigoPostal = matricula.alumnos.CodigoPostalFacturacion
                        End If
                        If matricula.alumnos.DireccionFacturacion.NothingAVacio <> "" Then
                            Factura.Direccion = matricula.alumnos.DireccionFacturacion
                        End If

                        If EsMensual Or EsMensualSCA Then
                            Factura.Mes = AñoMes
                        End If
                        Dim porcentajeTrimestre3 As Double = 1
                        ' June invoices for monthly forms are charged at half price; e.g. a price
                        ' of 80 becomes 40.
                        If (matricula.cursos.enumeraciones.Codigo = "FORCOB.MENSUAL" Or matricula.cursos.enumeraciones.Codigo = "FORCOB.MENSUALSCA") And AñoMes Mod 100 = 6 Then
                            porcentajeTrimestre3 = 0.5
                        End If
                        ' Importe here is provisional; it is recomputed once IRPF is known.
                        Factura.Importe = PrecioCurso * porcentajeTrimestre3
                        ' VAT is fixed at zero, so the base equals the halved or full price.
                        Factura.PorcentajeIVA = 0 'Exento
                        Factura.BaseImponible = PrecioCurso * porcentajeTrimestre3
                        Factura.ImporteIVA = 0
                        LineaFactura.idProducto = DetallePrecioSi.idProducto
                        LineaFactura.Precio = PrecioCurso * porcentajeTrimestre3
                        LineaFactura.Importe = PrecioCurso * porcentajeTrimestre3
                        ' The year prints as plain digits, with no group separator from the
                        ' current culture.
                        LineaFactura.Concepto = DetallePrecioSi.Descripcion & " Mensualidad " & MesCastellano(Mes) & " " & Año.ToString(Globalization.CultureInfo.InvariantCulture)


                        ' When the student has an IRPF type, its percentage comes from
                        ' enumeraciones2.ValorNumerico1 and the withholding is rounded to cents;
                        ' e.g. base 40 at 15 gives 6.
                        If Not matricula.alumnos.idTipoIRPF Is Nothing Then
                            Factura.PorcentajeIRPF = matricula.alumnos.enumeraciones2.ValorNumerico1
                            Factura.IRPF = Math.Round(Factura.BaseImponible * Factura.PorcentajeIRPF / 100, 2)
                        Else
                            Factura.PorcentajeIRPF = 0
                            Factura.IRPF = 0
                        End If

                        ' Final total is base plus VAT minus withholding; e.g. 40 + 0 - 6 = 34.
                        ' Setting ImportePendiente to it makes ImportePagado start at 0.
                        Factura.Importe = Factura.BaseImponible + Factura.ImporteIVA - Factura.IRPF
                        Factura.ImportePendiente = Factura.Importe


                        Factura.detallesfacturas.Add(LineaFactura)
                        FacturaSeleccionable.Factura = Factura
                        FacturaSeleccionable.Alumno = matricula.alumnos
                        ' The query is not materialised, so Count and each First below run it
                        ' again against the database.
                        Dim AlumnosClasesDeMatricula = bd.alumnosclases.Where(Function(ac) ac.idMatricula = matricula.idmatricula)

                        If AlumnosClasesDeMatricula.Count > 0 Then
                            Try
                                ' Reading the teacher through the navigation can throw; the catch
                                ' keeps just the class description.
                                FacturaSeleccionable.DescripcionClase = AlumnosClasesDeMatricula.First.clases.Descripcion & " (" & AlumnosClasesDeMatricula.First.clases.profesores.Nombre & " " & AlumnosClasesDeMatricula.First.clases.profesores.Apellidos & ")"
                            Catch ex As Exception
                                FacturaSeleccionable.DescripcionClase = AlumnosClasesDeMatricula.First.clases.Descripcion
                            End Try
                        Else
                            ' Enrolments with no class assignment get a fixed placeholder text.
                            FacturaSeleccionable.DescripcionClase = "Aún no asignada"
                        End If
                        FacturaSeleccionable.CentroAcademico = matricula.alumnos.centrosacademicos.Descripcion
                        FacturaSeleccionable.AñoMes = AñoMes
                        listafacturas.Add(FacturaSeleccionable)
                        If Not Worker Is Nothing Then
                            ' The same task object is reported again at 100 only when an invoice
                            ' was generated for this enrolment.
                            tarea.Progreso = 100
                            Worker.ReportProgress(((Contador * 100 / Total)), tarea)
                        End If
                    End If
                End If
            Next

            Return listafacturas
        Catch ex As Exception
            ' Errors other than cancellation are reported to the worker as an Error task with
            ' progress 0.
            If Not ex.Message = "PROCESO_CANCELADO" Then
                If Not Worker Is Nothing Then
                    Dim tareaError As New TareaProgreso
                    tareaError.Tipo = TiposTareaProgresoEnum.Error
                    tareaError.Descripcion = ex.Message
                    Worker.ReportProgress(0, tareaError)
                End If
            End If
            ' Every exception is rethrown wrapped with the same message, so callers can still
            ' recognise the cancellation marker.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function


End Class
