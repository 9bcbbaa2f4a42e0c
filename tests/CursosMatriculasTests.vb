' The figures of cursos and of matriculas.
Public Class CursosMatriculasTests

    ''' <summary>
    ''' ConFacturas adds one invoice per (Importe, Pendiente) pair and returns the same matricula,
    ''' so it can be used inline in initialisers or called again on the same object.
    ''' </summary>
    Private Shared Function ConFacturas(m As matriculas, ParamArray importes As (Importe As Double, Pendiente As Double)()) As matriculas
        For Each i In importes
            m.facturas.Add(New facturas With {.Importe = i.Importe, .ImportePendiente = i.Pendiente})
        Next
        Return m
    End Function

    <Fact>
    Public Sub CursoLeidoCuentaAlumnosFacturadoYPendiente()
        Dim tag = Unico()
        Dim idCurso As Integer
        Using bd = Conexion()
            ' Three enrolments with invoices of 40, 40 and 20 give a total of 100 billed, and
            ' pending amounts of 10, 0 and 20 give 30 pending.
            Dim curso As New cursos With {.Descripcion = "INGLES " & tag, .CursoAcademico = "2023-2024", .Precio = 40}
            curso.matriculas.Add(ConFacturas(New matriculas With {.Fecha = #9/15/2023#}, (40, 10)))
            curso.matriculas.Add(ConFacturas(New matriculas With {.Fecha = #9/20/2023#}, (40, 0)))
            ' Withdrawn, still counted.
            curso.matriculas.Add(ConFacturas(New matriculas With {.Fecha = #10/1/2023#, .FechaBaja = #1/20/2024#}, (20, 20)))
            bd.cursos.AddObject(curso)
            bd.SaveChanges()
            idCurso = curso.idCurso
        End Using
        Using bd = Conexion()
            Dim curso = bd.cursos.Single(Function(x) x.idCurso = idCurso)
            Assert.Equal(3, curso.NumeroAlumnos)
            Assert.Equal(100, curso.Facturado)
            Assert.Equal(30, curso.Pendiente)
            Assert.Equal("2022-2023", curso.CursoAcademicoAnterior)
        End Using
    End Sub

    <Fact>
    Public Sub CursoSinMatriculasYFacturadoEnCadaLectura()
        Dim vacio As New cursos
        ' With no matriculas, all three figures are zero.
        Assert.Equal(0, vacio.NumeroAlumnos)
        Assert.Equal(0, vacio.Facturado)
        Assert.Equal(0, vacio.Pendiente)
        ' Facturado and Pendiente are worked out on each read.
        Dim curso As New cursos
        Dim m = ConFacturas(New matriculas, (40, 10))
        curso.matriculas.Add(m)
        Assert.Equal(40, curso.Facturado)
        ConFacturas(m, (25, 25))
        ' A second invoice added to the same matricula raises the figures: billed is 40 + 25 = 65
        ' and pending is 10 + 25 = 35.
        Assert.Equal(65, curso.Facturado)
        Assert.Equal(35, curso.Pendiente)
    End Sub

    <Fact>
    Public Sub CursoAcademicoAnteriorDeCadaForma()
        ' Both years of a two-year form drop by one, even when every digit changes as in the third
        ' case; a single year drops by one; an empty or missing value gives an empty string.
        Assert.Equal("2022-2023", New cursos With {.CursoAcademico = "2023-2024"}.CursoAcademicoAnterior)
        Assert.Equal("2023", New cursos With {.CursoAcademico = "2024"}.CursoAcademicoAnterior)
        Assert.Equal("1999-2000", New cursos With {.CursoAcademico = "2000-2001"}.CursoAcademicoAnterior)
        Assert.Equal("", New cursos With {.CursoAcademico = ""}.CursoAcademicoAnterior)
        Assert.Equal("", New cursos().CursoAcademicoAnterior)
    End Sub

    Private Shared Function Clase(descripcion As String, curso As cursos) As clases
        ' The class starts when its course starts, or on a fixed fallback date when the course has
        ' none.
        Return New clases With {.Descripcion = descripcion, .cursos = curso, .FechaInicioClase = If(curso.FechaInicio, #9/1/2023#)}
    End Function

    Private Shared Sub Apunta(m As matriculas, clase As clases, inscripcion As Date, Optional baja As Date? = Nothing, Optional refuerzo As Boolean = False)
        ' Apunta adds a class row for the matricula's own pupil, with an enrolment date, an
        ' optional leaving date and the support flag.
        m.alumnosclases.Add(New alumnosclases With {.alumnos = m.alumnos, .clases = clase, .FechaInscripcion = inscripcion, .FechaBaja = baja, .ComoRefuerzo = refuerzo})
    End Sub

    <Fact>
    Public Sub MatriculaLeidaDaSuClaseImportesLugarLibroYClaseDelAñoSiguiente()
        Dim tag = Unico()
        Dim idMatricula As Integer
        Using bd = Conexion()
            ' Putting the tag in the stop's description ties the Lugar check to this run's data,
            ' while the book type is shared across runs.
            Dim parada = Enumeracion(bd, "PARADA", "PARADA." & tag, "Plaza Mayor " & tag)
            Dim tipoLibro = Enumeracion(bd, "TIPLIB", "TIPLIB.ESCOLAR")
            Dim centro As New centrosacademicos With {.Descripcion = "Centro " & tag}
            Dim alumno As New alumnos With {.Nombre = "Ana", .Apellidos = tag, .centrosacademicos = centro}
            Dim c23 As New cursos With {.Descripcion = "INGLES 23-24 " & tag, .CursoAcademico = "2023-2024", .Precio = 40, .FechaInicio = #9/1/2023#, .FechaFin = #6/30/2024#}
            Dim c24 As New cursos With {.Descripcion = "INGLES 24-25 " & tag, .CursoAcademico = "2024-2025", .Precio = 40, .FechaInicio = #9/1/2024#, .FechaFin = #6/30/2025#}
            Dim m23 As New matriculas With {.alumnos = alumno, .cursos = c23, .Fecha = #9/1/2023#,
                .convocatoriastrinity = New convocatoriastrinity With {.Anno = 2024, .Mes = 6, .centrosacademicos = centro},
                .enumeraciones5 = parada, .libros = New libros With {.Titulo = "Starter " & tag, .enumeraciones = tipoLibro}}
            ' Of the four rows, the first has a leaving date and the last is support, so B1 Noche
            ' and B1 Tarde remain; B1 Tarde has the later enrolment date.
            Apunta(m23, Clase("A2 Mañana " & tag, c23), #9/1/2023#, baja:=#10/1/2023#)
            Apunta(m23, Clase("B1 Noche " & tag, c23), #9/5/2023#)
            Apunta(m23, Clase("B1 Tarde " & tag, c23), #9/10/2023#)
            Apunta(m23, Clase("Refuerzo " & tag, c23), #11/1/2023#, refuerzo:=True)
            ' The invoices give 40 + 35 = 75 billed and 10 + 0 = 10 pending.
            ConFacturas(m23, (40, 10), (35, 0))
            Dim m24 As New matriculas With {.alumnos = alumno, .cursos = c24, .Fecha = #9/1/2024#}
            Apunta(m24, Clase("B2 Mañana " & tag, c24), #9/2/2024#)
            ' The support row does not count, so B2 Mañana is the class for the following year.
            Apunta(m24, Clase("B2 Refuerzo " & tag, c24), #9/3/2024#, refuerzo:=True)
            ' Adding the pupil saves the whole graph reachable from it: both matriculas, their
            ' courses, classes, invoices, exam sitting and book.
            bd.alumnos.AddObject(alumno)
            bd.SaveChanges()
            idMatricula = m23.idmatricula
        End Using
        Using bd = Conexion()
            Dim m = bd.matriculas.Single(Function(x) x.idmatricula = idMatricula)
            Assert.Equal("B1 Tarde " & tag, m.UltimaClase.Descripcion)
            Assert.Equal(75, m.ImporteFacturado)
            Assert.Equal(10, m.ImportePendiente)
            Assert.Equal("Plaza Mayor " & tag, m.Lugar)
            Assert.Equal("Starter " & tag, m.LibroEscolar)
            Assert.Equal("B2 Mañana " & tag, m.ClaseAnnoSiguiente)
        End Using
    End Sub

    <Fact>
    Public Sub MatriculaSinDatosDaValoresVacios()
        Dim alumno As New alumnos
        Dim m As New matriculas With {.alumnos = alumno, .cursos = New cursos With {.Descripcion = "INGLES"},
            .convocatoriastrinity = New convocatoriastrinity With {.Anno = 2024, .Mes = 6}}
        ' None of the lookups has data, so each gives Nothing, zero or an empty string rather than
        ' throwing.
        Assert.Null(m.UltimaClase)
        Assert.Equal(0, m.ImporteFacturado)
        Assert.Equal(0, m.ImportePendiente)
        Assert.Equal("", m.Lugar)
        Assert.Equal("", m.LibroEscolar)
        Assert.Equal("", m.ClaseAnnoSiguiente)
        ' Only withdrawn or support rows: no last class either.
        Dim curso As New cursos With {.CursoAcademico = "2023-2024"}
        Apunta(m, Clase("Baja", curso), #9/1/2023#, baja:=#9/30/2023#)
        Apunta(m, Clase("Refuerzo", curso), #9/2/2023#, refuerzo:=True)
        Assert.Null(m.UltimaClase)
    End Sub

    <Fact>
    Public Sub UltimaClaseNoCuentaLosCursosSUMMER()
        Dim m As New matriculas With {.alumnos = New alumnos, .cursos = New cursos With {.Descripcion = "SUMMER CAMP 2024"}}
        ' A course whose description contains SUMMER is not considered for the last class.
        ' Renaming the course makes the same row count, because the choice is made again on each
        ' read.
        Apunta(m, Clase("Julio", m.cursos), #7/1/2024#)
        Assert.Null(m.UltimaClase)
        m.cursos.Descripcion = "INGLES JULIO 2024"
        Assert.Equal("Julio", m.UltimaClase.Descripcion)
    End Sub

    <Fact>
    Public Sub ClaseAnnoSiguienteSegunElMesDeLaConvocatoria()
        Dim alumno As New alumnos
        Dim m As New matriculas With {.alumnos = alumno, .convocatoriastrinity = New convocatoriastrinity With {.Anno = 2024, .Mes = 6}}
        ' m itself has no classes. ClaseAnnoSiguiente looks through the classes of the pupil's
        ' other matriculas, all of them added through otra.
        Dim otra As New matriculas With {.alumnos = alumno}
        Apunta(otra, Clase("B1 2023-2024", New cursos With {.CursoAcademico = "2023-2024", .FechaFin = #6/30/2024#}), #9/1/2023#)
        Apunta(otra, Clase("C1 2025-2026", New cursos With {.CursoAcademico = "2025-2026", .FechaFin = #6/30/2026#}), #9/1/2025#)
        Apunta(otra, Clase("B2 2024-2025", New cursos With {.CursoAcademico = "2024-2025", .FechaFin = #6/30/2025#}), #9/1/2024#)
        ' Up to August: the course that starts in the exam's year.
        Assert.Equal("B2 2024-2025", m.ClaseAnnoSiguiente)
        ' After August: the next one.
        m.convocatoriastrinity.Mes = 11
        Assert.Equal("C1 2025-2026", m.ClaseAnnoSiguiente)
        ' A withdrawn or support row does not count, even with a later end.
        Apunta(otra, Clase("C2 baja", New cursos With {.CursoAcademico = "2025-2026", .FechaFin = #7/30/2026#}), #9/2/2025#, baja:=#10/1/2025#)
        Apunta(otra, Clase("C2 refuerzo", New cursos With {.CursoAcademico = "2025-2026", .FechaFin = #7/30/2026#}), #9/2/2025#, refuerzo:=True)
        Assert.Equal("C1 2025-2026", m.ClaseAnnoSiguiente)
        ' A one-year course named by the following year also matches; the latest course end wins.
        Apunta(otra, Clase("C1 2025", New cursos With {.CursoAcademico = "2025", .FechaFin = #12/20/2025#}), #1/10/2025#)
        ' With month 11, the two-year course ends later than the one-year course, so it still
        ' wins.
        Assert.Equal("C1 2025-2026", m.ClaseAnnoSiguiente)
        m.convocatoriastrinity.Mes = 6
        ' With month 6, the one-year course matches as well and ends after the B2 course, so it
        ' takes over.
        Assert.Equal("C1 2025", m.ClaseAnnoSiguiente)
        m.convocatoriastrinity.Anno = 2030
        ' No class belongs to a course that matches this year, so the result is an empty string.
        Assert.Equal("", m.ClaseAnnoSiguiente)
    End Sub

End Class
