Public Class ProfesoresTests

    <Fact>
    Public Sub HorasTrabajadasDelMesYDeLaSemana()
        Dim p As New profesores With {.Nombre = "Rosa"}
        p.clases.Add(LunesYMiercoles(Curso("CURSO INGLES", 2024), New Date(2024, 9, 1)))
        Dim q As New profesores With {.Nombre = "Sara"}
        q.clases.Add(LunesYMiercoles(Curso("CURSO INGLES", 2024, 2099), New Date(2099, 1, 1)))
        Dim mesAnterior = Today.AddDays(1 - Today.Day).AddMonths(-1)
        q.clasesrefuerzo.Add(New clasesrefuerzo With {.Fecha = Today, .HoraInicio = New TimeSpan(9, 0, 0), .HoraFin = New TimeSpan(10, 30, 0)})
        q.clasesrefuerzo.Add(New clasesrefuerzo With {.Fecha = mesAnterior, .HoraInicio = New TimeSpan(9, 0, 0), .HoraFin = New TimeSpan(9, 45, 0)})
        Using bd = Conexion()
            Assert.Equal(13.5, profesores.HorasTrabajadas(Relee(bd, p), 2024, 10))
            Dim leido As profesores = Relee(bd, q)
            Assert.Equal("1:30", leido.HorasTrabajadasMesActual)
            Assert.Equal("0:45", leido.HorasTrabajadasMesAnterior)
            Assert.Equal(3.0, leido.HorasSemanalesActuales)
        End Using
    End Sub

    <Fact>
    Public Sub HorasTrabajadasDesdeElAltaYElInicioDeCadaClase()
        Dim p As New profesores With {.Nombre = "Teresa", .FechaAlta = New Date(2024, 10, 15)}
        p.clases.Add(LunesYMiercoles(Curso("CURSO INGLES", 2024), New Date(2024, 9, 1)))
        p.clases.Add(New clases With {.cursos = Curso("CURSO INGLES", 2024), .FechaInicioClase = New Date(2024, 10, 20),
            .HoraInicioViernes = New TimeSpan(10, 0, 0), .HoraFinViernes = New TimeSpan(11, 0, 0)})
        p.clases.Add(New clases With {.cursos = Curso("CURSO INGLES", 2023), .FechaInicioClase = New Date(2023, 9, 1),
            .HoraInicioMartes = New TimeSpan(9, 0, 0), .HoraFinMartes = New TimeSpan(10, 0, 0)})
        For Each dia In {10, 19}
            p.clasesrefuerzo.Add(New clasesrefuerzo With {.Fecha = New Date(2024, 10, dia), .HoraInicio = New TimeSpan(10, 0, 0), .HoraFin = New TimeSpan(11, 0, 0)})
        Next
        Using bd = Conexion()
            Dim leido As profesores = Relee(bd, p)
            Assert.Equal(9.5, profesores.HorasTrabajadas(leido, 2024, 10))
            Assert.Equal(0.0, profesores.HorasTrabajadas(leido, 2024, 9))
        End Using
    End Sub

    <Fact>
    Public Sub ClasesYAlumnosActuales()
        Dim p As New profesores With {.Nombre = "Ana", .Apellidos = "López"}
        Dim c1 As New clases With {.Descripcion = "C1", .cursos = Curso("CURSO INGLES", 2024, 2099), .FechaInicioClase = Today, .profesores = p}
        For Each escolar In {"3A", "4B", "3A"}
            Matricula(c1, escolar)
        Next
        Dim c2 As New clases With {.Descripcion = "C2", .cursos = Curso("CURSO INGLES", 2022), .FechaInicioClase = Today, .profesores = p}
        Matricula(c2, "2A")
        Using bd = Conexion()
            Dim leido As profesores = Relee(bd, p)
            Assert.Equal({"C1"}, leido.ClasesActuales.Select(Function(x) x.Descripcion))
            Assert.Equal({"C2"}, leido.ClasesEnFecha(New Date(2023, 1, 1), New Date(2023, 3, 31)).Select(Function(x) x.Descripcion))
            Assert.Equal(1, leido.NumeroClasesActuales)
            Assert.Equal(3, leido.AlumnosActuales.Count)
            Assert.Equal(3, leido.NumeroAlumnosActuales)
            Assert.Equal("3A", leido.CursoEscolarPredominante)
            Assert.Equal("Ana López", leido.NombreCompleto)
        End Using
    End Sub

    <Fact>
    Public Sub ActualesSinBajasNiCursosSinFinNiRepetidosYEmpateAlfabetico()
        Dim p As New profesores With {.Nombre = "Víctor"}
        Dim d As New clases With {.cursos = Curso("CURSO INGLES", 2024, 2099), .FechaInicioClase = Today, .profesores = p}
        Dim repetida = Matricula(d, "B")
        For Each escolar In {"B", "A", "A"}
            Matricula(d, escolar)
        Next
        Matricula(d, "C").FechaBaja = Today
        Dim e As New clases With {.cursos = d.cursos, .FechaInicioClase = Today, .profesores = p}
        e.alumnosclases.Add(New alumnosclases With {.alumnos = repetida.alumnos, .matriculas = repetida.matriculas})
        Matricula(New clases With {.cursos = d.cursos, .FechaInicioClase = Today, .profesores = p, .FechaBaja = Today}, "C")
        Matricula(New clases With {.cursos = New cursos With {.Descripcion = "SIN FIN"}, .FechaInicioClase = Today, .profesores = p}, "C")
        Using bd = Conexion()
            Dim leido As profesores = Relee(bd, p)
            Assert.Equal(2, leido.NumeroClasesActuales)
            Assert.Equal(4, leido.NumeroAlumnosActuales)
            Assert.Equal("A", leido.CursoEscolarPredominante)
        End Using
    End Sub

    Private Function LunesYMiercoles(c As cursos, inicio As Date) As clases
        Return New clases With {.cursos = c, .FechaInicioClase = inicio, .HoraInicioLunes = New TimeSpan(17, 0, 0), .HoraFinLunes = New TimeSpan(18, 30, 0),
            .HoraInicioMiercoles = New TimeSpan(17, 0, 0), .HoraFinMiercoles = New TimeSpan(18, 30, 0)}
    End Function

    ' A new student in the class, enrolled with the given school year.
    Private Function Matricula(c As clases, escolar As String) As alumnosclases
        Dim a As New alumnos With {.Nombre = escolar}
        Dim ac As New alumnosclases With {.alumnos = a, .matriculas = New matriculas With {.alumnos = a, .cursos = c.cursos, .CursoEscolar = escolar}}
        c.alumnosclases.Add(ac)
        Return ac
    End Function

End Class
