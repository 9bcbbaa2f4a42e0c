''' <summary>
''' Tests for the values that clases works out from its schedule, its pupil rows and its linked
''' teacher, books, course and neighbouring classes. Some tests build the object graph in memory and
''' assert on it directly. The others open a context with Conexion and assert on what Relee returns
''' for the graph. Horario is shared by the schedule tests: it fills in Monday and Wednesday times,
''' so any expected text or hour count comes from those two days only.
''' </summary>
Public Class ClasesTests

    <Fact>
    Public Sub TextosHorariosYHorasSemanales()
        ' Both days run 17:00 to 18:30, which is 1.5 hours each, so the weekly total expected
        ' below is 1.5 + 1.5 = 3.
        Dim c = Horario(New clases With {.Descripcion = "A1 Mañana", .FechaInicioClase = Today, .nivelestrinity = New nivelestrinity With {.Descripcion = "GESE 3"}}, 17, 18, 17, 18)
        Using bd = Conexion()
            Dim leida As clases = Relee(bd, c)
            ' When both days share one span, the text lists the days and then that span once.
            Assert.Equal("Lunes Miércoles 17:00-18:30", leida.DescripcionHoraria)
            Assert.Equal("L X 17:00-18:30", leida.DescripcionHorariaCorta)
            Assert.Equal("MO WE 17:00-18:30", leida.DescripcionHorariaCortaIngles)
            ' The Trinity level's description is appended after the short English text, separated
            ' by a space.
            Assert.Equal("MO WE 17:00-18:30 GESE 3", leida.DescripcionHorariaCortaYTrinityIngles)
            ' The per-day property uses spaced hyphens, unlike the descriptions. A day without
            ' times gives an empty string rather than Nothing.
            Assert.Equal("17:00 - 18:30", leida.HorarioLunes)
            Assert.Equal("", leida.HorarioMartes)
            Assert.Equal(3D, leida.HorasSemanales)
        End Using
    End Sub

    <Fact>
    Public Sub HorasDistintasPorDiaOSinDias()
        Dim c = Horario(New clases, 17, 18, 18, 19)
        ' Horario would end Wednesday at 19:30. This override makes Wednesday last one hour, so
        ' the total is 1.5 + 1 = 2.5, and the differing spans make each day print its own range.
        c.HoraFinMiercoles = New TimeSpan(19, 0, 0)
        Assert.Equal("Lunes 17:00-18:30 Miércoles 18:00-19:00", c.DescripcionHoraria)
        Assert.Equal(2.5D, c.HorasSemanales)
        ' A class with no times at all gives an empty text and zero hours.
        Dim vacia As New clases
        Assert.Equal("", vacia.DescripcionHorariaCortaIngles)
        Assert.Equal(0D, vacia.HorasSemanales)
    End Sub

    <Fact>
    Public Sub EstadisticasDeLaListaDeAlumnos()
        Dim c As New clases With {.Descripcion = "A2 Tarde", .FechaInicioClase = Today}
        ' Nine pupils: only pupil 1 is male, pupil 9 has left this class, pupil 2 is in school
        ' course 2B, pupil 9 is in 9Z and the rest are in 1A.
        For i = 1 To 9
            Dim a As New alumnos With {.Apellidos = "APE" & i, .Nombre = "nom" & i, .Sexo = If(i = 1, "HOMBRE", "MUJER")}
            c.alumnosclases.Add(New alumnosclases With {.alumnos = a, .FechaBaja = If(i = 9, Today, CType(Nothing, Date?)),
                .matriculas = New matriculas With {.alumnos = a, .CursoEscolar = If(i = 2, "2B", If(i = 9, "9Z", "1A"))}})
        Next
        Using bd = Conexion()
            Dim leida As clases = Relee(bd, c)
            ' Row 9 carries a leaving date, so 8 pupils count. Boys are 1/8 = 12.5% and girls 7/8
            ' = 87.5%, and these halves come out as 12 and 88.
            Assert.Equal(8, leida.NumeroAlumnos)
            Assert.Equal(12, leida.PorcentajeVarones)
            Assert.Equal(88, leida.PorcentajeMujeres)
            ' The withdrawn pupil's 9Z is left out, and 1A appears once although seven rows share
            ' it.
            Assert.Equal("1A,2B", leida.CursosColegio)
            Dim lista = clases.ObtieneListaAlumnosActuales(leida)
            Assert.StartsWith("Alumnos:" & vbCrLf, lista)
            ' Both sides are sorted before comparing, so only the set of "Apellidos, Nombre" lines
            ' is checked, not their order.
            Assert.Equal(Enumerable.Range(1, 8).Select(Function(i) "APE" & i & ", nom" & i).OrderBy(Function(x) x),
                lista.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Skip(1).OrderBy(Function(x) x))
        End Using
    End Sub

    <Fact>
    Public Sub SoloNumeroAlumnosMiraLaBajaDelAlumnoYDeLaMatricula()
        Dim c As New clases
        For Each escolar In {"11A", "1A"}
            ' The 11A row has a leaving date on its matricula and the 1A row has one on its pupil;
            ' neither row has a date on the class row itself.
            Dim a As New alumnos With {.Sexo = "HOMBRE", .FechaBaja = If(escolar = "1A", Today, CType(Nothing, Date?))}
            c.alumnosclases.Add(New alumnosclases With {.alumnos = a, .matriculas = New matriculas With {.CursoEscolar = escolar, .FechaBaja = If(escolar = "11A", Today, CType(Nothing, Date?))}})
        Next
        ' Those two dates exclude both rows from the count, but the percentage and the course list
        ' below still include both rows.
        Assert.Equal(0, c.NumeroAlumnos)
        Assert.Equal(100, c.PorcentajeVarones)
        Assert.Equal("11A,1A", c.CursosColegio)
        Dim conBaja As New clases
        conBaja.alumnosclases.Add(New alumnosclases With {.alumnos = New alumnos, .matriculas = New matriculas})
        ' Only the row's own leaving date excludes it here; the first row counts even though its
        ' pupil and matricula are empty.
        conBaja.alumnosclases.Add(New alumnosclases With {.FechaBaja = Today})
        Assert.Equal(1, conBaja.NumeroAlumnos)
        Dim vacia As New clases
        ' With no rows, both percentages are zero instead of a division by zero.
        Assert.Equal({0, 0}, {vacia.PorcentajeVarones, vacia.PorcentajeMujeres})
    End Sub

    <Fact>
    Public Sub DescripcionesEnlazadas()
        Using bd = Conexion()
            ' Enumeracion finds the text-book type by code or creates it once; the books only need
            ' its id.
            Dim tipo = Enumeracion(bd, "TIPLIB", "TIPLIB.TEXTO").idEnumeracion
            Dim libro = Function(titulo As String) New libros With {.Titulo = titulo, .idTipoLibro = tipo}
            Dim ana As New profesores With {.Nombre = "Ana", .Apellidos = "López"}
            Dim anterior As New clases With {.Descripcion = "A2 Tarde", .FechaInicioClase = Today, .profesores = ana, .libros = libro("Starter")}
            ' clases2 points at the previous class. In the same way, siguiente points at c, so c
            ' finds its following class through that reverse link.
            Dim c As New clases With {.Descripcion = "B1 Tarde", .FechaInicioClase = Today, .profesores = ana, .clases2 = anterior,
                .cursos = Curso("CURSO INGLES", 2024), .libros = libro("Starter"), .AnnosConMismoLibro = 3, .libros1 = libro("Reader")}
            Dim siguiente As New clases With {.Descripcion = "B2 Tarde", .FechaInicioClase = Today, .clases2 = c}
            Dim leida As clases = Relee(bd, c)
            Assert.Equal("Ana López", leida.Profesor)
            Assert.Equal("B1 Tarde Ana López", leida.DescripcionDetallada)
            Assert.Equal("2024-2025 - B1 Tarde Ana López", leida.DescripcionDetalladaCurso)
            ' The title is followed by AnnosConMismoLibro in parentheses.
            Assert.Equal("Starter (3)", leida.LibroTextoAño)
            Assert.Equal("Reader", leida.LibroLectura1)
            Assert.Equal("A2 Tarde Ana López", leida.ClaseCursoAnterior)
            Assert.Equal("Starter", leida.LibroCursoAnterior)
            ' The following class has no teacher, so the placeholder takes the teacher's place.
            Assert.Equal("B2 Tarde * No Asignado *", leida.ClaseCursoPosterior)
        End Using
    End Sub

    <Fact>
    Public Sub DescripcionesSinProfesorNiLibrosNiClasesEnlazadas()
        Dim anterior As New clases With {.Descripcion = "A2 Tarde", .FechaInicioClase = Today}
        Dim c As New clases With {.Descripcion = "B1 Tarde", .FechaInicioClase = Today, .clases2 = anterior}
        Using bd = Conexion()
            Dim leida As clases = Relee(bd, c)
            ' With no teacher, the placeholder is shown; with no books, the book texts are empty.
            Assert.Equal("* No Asignado *", leida.Profesor)
            Assert.Equal("", leida.LibroTextoAño)
            Assert.Equal("", leida.LibroLectura1)
            ' When the previous class has no text book, the previous class's own description is
            ' returned instead.
            Assert.Equal("A2 Tarde", leida.LibroCursoAnterior)
            Assert.Equal("", leida.ClaseCursoPosterior)
            Assert.Equal("", leida.clases2.ClaseCursoAnterior)
        End Using
    End Sub

    <Fact>
    Public Sub RellenaPropiedadesSLFijaLosValoresDerivados()
        Using bd = Conexion()
            Dim c As clases = Relee(bd, New clases With {.Descripcion = "B1 Tarde", .FechaInicioClase = Today})
            ' RellenaPropiedadesSL fixes the derived values at the time it runs, so the later
            ' change to Descripcion is not reflected in DescripcionDetallada.
            clases.RellenaPropiedadesSL(New List(Of clases) From {c})
            c.Descripcion = "B2 Tarde"
            Assert.Equal("B1 Tarde * No Asignado *", c.DescripcionDetallada)
        End Using
    End Sub

    ' Monday and Wednesday lessons from the given hours to half past the given end hours.
    Private Function Horario(c As clases, iniLunes As Integer, finLunes As Integer, iniMiercoles As Integer, finMiercoles As Integer) As clases
        ' Starts are on the hour and ends are half past, so each lesson lasts the given span plus
        ' 30 minutes.
        c.HoraInicioLunes = New TimeSpan(iniLunes, 0, 0)
        c.HoraFinLunes = New TimeSpan(finLunes, 30, 0)
        c.HoraInicioMiercoles = New TimeSpan(iniMiercoles, 0, 0)
        c.HoraFinMiercoles = New TimeSpan(finMiercoles, 30, 0)
        Return c
    End Function

End Class
