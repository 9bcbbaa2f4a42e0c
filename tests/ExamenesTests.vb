''' <summary>
''' Checks Trinity session results, session description and counts, and exam preparations' student
''' lists, times and per-student notice flags. GuardaConvocatoria creates the four grade
''' enumerations through Nota, lets each test add enrolments through its callback, saves everything
''' at once and returns the id. Each test then reloads the session in a fresh context and reads its
''' results as conv(bd), passing the context. Fila flattens each Resultado into one string, so a
''' whole results table is compared as a list of strings.
''' </summary>
Public Class ExamenesTests

    ' One GESE student and one ISE candidate have no grade; each is counted in SinCalificar.
    <Fact>
    Public Sub ResultadosDeLaConvocatoriaCuentanLosSinCalificar()
        ' Five GESE enrolments graded Merit, Pass, Pass, Distinction and none give one row of 5.
        ' Each student is 20 percent, so the two Passes give 40. The ISE candidates both sit both
        ' papers, but only one is graded, so each of the six ISE rows counts 2 and splits 50/50
        ' between a band and unmarked.
        Dim id = GuardaConvocatoria(
            Sub(bd, conv)
                Dim m = Nota(bd, "MERIT"), p = Nota(bd, "PASS"), d = Nota(bd, "DISTINCTION")
                Dim gese As New nivelestrinity With {.Descripcion = "GESE 3"}
                For Each n In New Integer?() {m, p, p, d, Nothing}
                    conv.matriculas.Add(New matriculas With {.nivelestrinity = gese, .idNotaListeningAndSpeaking = n})
                Next
                Dim ise As New nivelestrinity With {.Descripcion = "ISE I"}
                conv.matriculas.Add(New matriculas With {.nivelestrinity = ise, .RealizaExamenEscrito = True, .RealizaExamenOral = True,
                    .idNotaWritingAndReading = p, .idNotaReading = p, .idNotaWriting = m, .idNotaListeningAndSpeaking = d, .idNotaListening = d, .idNotaSpeaking = p})
                conv.matriculas.Add(New matriculas With {.nivelestrinity = ise, .RealizaExamenEscrito = True, .RealizaExamenOral = True})
            End Sub)
        Using bd = Conexion()
            Dim conv = bd.convocatoriastrinity.Single(Function(x) x.idConvocatoria = id)
            ' The GESE row comes first, then the ISE rows in this order: Reading and Writing,
            ' Reading, Writing, Listening and Speaking, Listening, Speaking. Each row reads its
            ' own grade field, for example idNotaWriting set to Merit gives the Writing row M1.
            Assert.Equal({"GESE 3: 5 D1 M1 P2 F0 S1 | 20 20 40 0 20",
                          "ISE I Reading and Writing: 2 D0 M0 P1 F0 S1 | 0 0 50 0 50",
                          "ISE I Reading: 2 D0 M0 P1 F0 S1 | 0 0 50 0 50",
                          "ISE I Writing: 2 D0 M1 P0 F0 S1 | 0 50 0 0 50",
                          "ISE I Listening and Speaking: 2 D1 M0 P0 F0 S1 | 50 0 0 0 50",
                          "ISE I Listening: 2 D1 M0 P0 F0 S1 | 50 0 0 0 50",
                          "ISE I Speaking: 2 D0 M0 P1 F0 S1 | 0 0 50 0 50"}, conv(bd).Select(AddressOf Fila))
        End Using
    End Sub

    ' An ISE paper nobody sits gives no rows, a level neither GESE nor ISE gives none, and any
    ' error (here a closed context) gives Nothing.
    <Fact>
    Public Sub ResultadosSinExamenOralSinNivelTrinityYConError()
        Dim id = GuardaConvocatoria(
            Sub(bd, conv)
                ' The ISE II enrolment sits only the written paper with a FAIL on the combined
                ' grade. That gives three written rows: the combined one is F1 at 100 percent, and
                ' Reading and Writing alone, being ungraded, are S1. No oral rows appear. The
                ' STARS level adds no row.
                conv.matriculas.Add(New matriculas With {.nivelestrinity = New nivelestrinity With {.Descripcion = "ISE II"}, .RealizaExamenEscrito = True, .idNotaWritingAndReading = Nota(bd, "FAIL")})
                conv.matriculas.Add(New matriculas With {.nivelestrinity = New nivelestrinity With {.Descripcion = "STARS 1"}, .RealizaExamenOral = True})
            End Sub)
        Using bd = Conexion()
            Dim conv = bd.convocatoriastrinity.Single(Function(x) x.idConvocatoria = id)
            Assert.Equal({"ISE II Reading and Writing: 1 D0 M0 P0 F1 S0 | 0 0 0 100 0",
                          "ISE II Reading: 1 D0 M0 P0 F0 S1 | 0 0 0 0 100",
                          "ISE II Writing: 1 D0 M0 P0 F0 S1 | 0 0 0 0 100"}, conv(bd).Select(AddressOf Fila))
            ' Passing a disposed context makes the results call return Nothing instead of
            ' throwing.
            Dim cerrada = Conexion()
            cerrada.Dispose()
            Assert.Null(conv(cerrada))
        End Using
    End Sub

    <Fact>
    Public Sub DescripcionAlumnosYTipoDeLaConvocatoria()
        Dim id = GuardaConvocatoria(
            Sub(bd, conv)
                conv.matriculas.Add(New matriculas)
                conv.matriculas.Add(New matriculas)
                ' Only the enrolment with FechaBaja is left out of NumeroAlumnos, so three
                ' enrolments count as 2.
                conv.matriculas.Add(New matriculas With {.FechaBaja = New Date(2024, 3, 1)})
            End Sub)
        Using bd = Conexion()
            Dim conv = bd.convocatoriastrinity.Single(Function(x) x.idConvocatoria = id)
            ' The description is the year, the month name in Spanish (6 gives "Junio") and the
            ' centre description.
            Assert.Equal("2024 Junio Centro A", conv.Descripcion)
            Assert.Equal(2, conv.NumeroAlumnos)
            ' The Tipo saved by default reads "GESE E ISE" and 1 reads "STARS". An unmapped value
            ' such as 5 falls back to the number as text.
            Assert.Equal("GESE E ISE", conv.DescripcionTipo)
            conv.Tipo = 1
            Assert.Equal("STARS", conv.DescripcionTipo)
            conv.Tipo = 5
            Assert.Equal("5", conv.DescripcionTipo)
        End Using
    End Sub

    <Fact>
    Public Sub ListaDeAlumnosYHorasDeLaPreparacion()
        Dim id, idLuis As Integer
        Using bd = Conexion()
            Dim p As New preparacionesexamenes With {.Fecha = New Date(2024, 5, 10), .HoraInicio = New TimeSpan(9, 30, 45), .HoraFin = New TimeSpan(11, 15, 0)}
            Dim luis As New alumnos With {.Apellidos = "LOPEZ", .Nombre = "LUIS"}
            p.alumnospreparacionesexamenes.Add(New alumnospreparacionesexamenes With {.alumnos = New alumnos With {.Apellidos = "GARCIA", .Nombre = "ANA"}})
            p.alumnospreparacionesexamenes.Add(New alumnospreparacionesexamenes With {.alumnos = luis})
            bd.preparacionesexamenes.AddObject(p)
            bd.SaveChanges()
            id = p.idPreparacionExamen
            idLuis = luis.idAlumno
        End Using
        Using bd = Conexion()
            Dim p = bd.preparacionesexamenes.Single(Function(x) x.idPreparacionExamen = id)
            ' A list of ids limits the output to those students. Omitting the list gives every
            ' student, each as "APELLIDOS, NOMBRE" on its own line.
            Assert.Equal("Alumnos:" & vbCrLf & "LOPEZ, LUIS" & vbCrLf, preparacionesexamenes.ObtieneListaAlumnos(p, New List(Of Integer) From {idLuis}))
            Assert.Equal("Alumnos:" & vbCrLf & "GARCIA, ANA" & vbCrLf & "LOPEZ, LUIS" & vbCrLf, preparacionesexamenes.ObtieneListaAlumnos(p))
            ' An empty list is not treated as "all": only the header is returned.
            Assert.Equal("Alumnos:" & vbCrLf, preparacionesexamenes.ObtieneListaAlumnos(p, New List(Of Integer)))
            ' HoraInicio 09:30:45 gives 09:30:00, so the seconds are dropped when the time is
            ' combined with Fecha.
            Assert.Equal(New Date(2024, 5, 10, 9, 30, 0), p.FechaHoraInicio.Value)
            Assert.Equal(New Date(2024, 5, 10, 11, 15, 0), p.FechaHoraFin.Value)
        End Using
    End Sub

    <Fact>
    Public Sub SinFechaOSinHoraNoHayInicioNiFin()
        Dim sinHoras As New preparacionesexamenes With {.Fecha = New Date(2024, 5, 10)}
        Dim sinFecha As New preparacionesexamenes With {.HoraInicio = New TimeSpan(9, 0, 0), .HoraFin = New TimeSpan(10, 0, 0)}
        ' If either the date or the hours are missing, both start and end are Nothing.
        Assert.Equal(New Date?() {Nothing, Nothing, Nothing, Nothing}, {sinHoras.FechaHoraInicio, sinHoras.FechaHoraFin, sinFecha.FechaHoraInicio, sinFecha.FechaHoraFin})
    End Sub

    ' Only a mail or message with this preparation's id and the tag "PREPARACION_EXAMEN" counts.
    <Fact>
    Public Sub FaltaCorreoYMensajeDeCadaAlumno()
        Dim id As Integer
        Using bd = Conexion()
            Dim p As New preparacionesexamenes With {.Fecha = New Date(2024, 5, 10)}
            Dim avisado As New alumnos With {.Nombre = "Avisado"}, otro As New alumnos With {.Nombre = "Otro"}
            p.alumnospreparacionesexamenes.Add(New alumnospreparacionesexamenes With {.alumnos = avisado, .HaFaltado = True})
            p.alumnospreparacionesexamenes.Add(New alumnospreparacionesexamenes With {.alumnos = otro, .HaFaltado = False})
            bd.preparacionesexamenes.AddObject(p)
            bd.SaveChanges()
            id = p.idPreparacionExamen
            ' Avisado's mail and message both match the preparation's id and tag. Otro's mail has
            ' the wrong id and its message the wrong tag, so both id and tag must match for a flag
            ' to be True.
            avisado.correos.Add(New correos With {.idAplicacion = id, .Aplicacion = "PREPARACION_EXAMEN"})
            avisado.mensajes.Add(New mensajes With {.idUsuario = Nothing, .idAplicacion = id, .Aplicacion = "PREPARACION_EXAMEN"})
            otro.correos.Add(New correos With {.idAplicacion = id + 1, .Aplicacion = "PREPARACION_EXAMEN"})
            otro.mensajes.Add(New mensajes With {.idUsuario = Nothing, .idAplicacion = id, .Aplicacion = "CLASE_REFUERZO"})
            bd.SaveChanges()
        End Using
        Using bd = Conexion()
            Dim filas = bd.preparacionesexamenes.Single(Function(x) x.idPreparacionExamen = id).alumnospreparacionesexamenes.OrderBy(Function(x) x.idAlumnoPreparacionExamen)
            ' HaFaltadoImpresion prints "Si" for True and an empty string for False.
            Assert.Equal({"Si True True", " False False"}, filas.Select(Function(x) x.HaFaltadoImpresion & " " & x.CorreoEnviado & " " & x.MensajeEnviado))
        End Using
        ' An unset HaFaltado also prints as an empty string.
        Assert.Equal("", New alumnospreparacionesexamenes().HaFaltadoImpresion)
    End Sub

    Private Shared Function Nota(bd As calnoriaEntities, banda As String) As Integer
        Return Enumeracion(bd, "RESTRI", "RESTRI." & banda, banda).idEnumeracion
    End Function

    ' Saves a June 2024 session of "Centro A" after rellena has added its enrolments; the four
    ' grade codes the results look up exist first.
    Private Shared Function GuardaConvocatoria(rellena As Action(Of calnoriaEntities, convocatoriastrinity)) As Integer
        Using bd = Conexion()
            For Each banda In {"MERIT", "PASS", "DISTINCTION", "FAIL"}
                Nota(bd, banda)
            Next
            Dim conv As New convocatoriastrinity With {.Anno = 2024, .Mes = 6, .centrosacademicos = New centrosacademicos With {.Descripcion = "Centro A"}}
            ' rellena runs before AddObject, so its enrolments are saved with the session in the
            ' single SaveChanges.
            rellena(bd, conv)
            bd.convocatoriastrinity.AddObject(conv)
            bd.SaveChanges()
            Return conv.idConvocatoria
        End Using
    End Function

    ''' <summary>
    ''' Fields in order: description, student count, the counts for Distinction, Merit, Pass, Fail
    ''' and unmarked, then the same five as percentages.
    ''' </summary>
    Private Shared Function Fila(r As Resultado) As String
        Return $"{r.Descripcion}: {r.NumeroAlumnos} D{r.Distinction} M{r.Merit} P{r.Pass} F{r.Fail} S{r.SinCalificar} | {r.PorcentajeDistinction} {r.PorcentajeMerit} {r.PorcentajePass} {r.PorcentajeFail} {r.PorcentajeSinCalificar}"
    End Function

End Class
