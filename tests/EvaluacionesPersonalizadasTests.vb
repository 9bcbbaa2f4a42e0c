Public Class EvaluacionesPersonalizadasTests

    ' On the saved grades: 8 of 10, 17 of 20 and 9 of 10.
    <Fact>
    Public Sub GradoDeCadaCalificacionGuardada()
        Dim id = GuardaEvaluacion()
        Using bd = Conexion()
            Dim e = bd.evaluacionespersonalizadas.Single(Function(x) x.idEvaluacion = id)
            Assert.Equal({"B-", "B", "A-"}, e.calificacionesporalumnoyconcepto.OrderBy(Function(x) x.idCalificacion).Select(Function(x) x.Grado))
        End Using
    End Sub

    ' Each band from its lower limit (out of 100 tests), two decimals kept by the rounding, and no
    ' count at all.
    <Fact>
    Public Sub GradoPorTramos()
        Dim grado = Function(correctas As Double?, pruebas As Integer) New calificacionesporalumnoyconcepto With {.PruebasCorrectas = correctas, .conceptosaevaluar = New conceptosaevaluar With {.NumeroPruebas = pruebas}}.Grado
        Assert.Equal({"F", "D-", "D", "D+", "C-", "C", "C+", "B-", "B", "B+", "A-", "A", "A+"},
                     {59.99, 60, 63, 67, 70, 73, 77, 80, 83, 87, 90, 93, 97}.Select(Function(n) grado(n, 100)))
        Assert.Equal({"D", "C-", "N/A"}, {grado(2, 3), grado(14.5, 20), grado(Nothing, 20)})
    End Sub

    ' Two active students of three; the second has no grade for the second concept and no
    ' observation.
    <Fact>
    Public Sub CalificacionesPorAlumnoDeLaEvaluacion()
        Dim id = GuardaEvaluacion()
        Using bd = Conexion()
            Dim e = bd.evaluacionespersonalizadas.Single(Function(x) x.idEvaluacion = id)
            Dim filas = e.CalificacionesPorAlumnos
            Assert.Equal({"Uno|8|17|Bien|1|2", "Dos|9|||0|1"}, filas.Select(Function(f) $"{f.Alumno.Nombre}|{f.PruebasAcertadas1}|{f.PruebasAcertadas2}|{f.Observaciones}|{f.FaltasAsistencia}|{f.Calificaciones.Count}"))
            Assert.All(filas, Sub(f) Assert.Same(e, f.Evaluacion))
        End Using
    End Sub

    ' Without idClase the sheet is empty; a 21st concept has no slot and throws.
    <Fact>
    Public Sub CalificacionesSinClaseYConVeintiunConceptos()
        Assert.Empty(New evaluacionespersonalizadas().CalificacionesPorAlumnos)
        Dim clase As New clases
        clase.alumnosclases.Add(New alumnosclases With {.alumnos = New alumnos})
        Dim e As New evaluacionespersonalizadas With {.idClase = 1, .clases = clase}
        For i = 1 To 21
            e.conceptosaevaluar.Add(New conceptosaevaluar With {.idConceptoAEvaluar = i})
        Next
        Assert.Throws(Of NullReferenceException)(Function() e.CalificacionesPorAlumnos)
    End Sub

    ' A class with students Uno, Dos and a withdrawn Tres, and an evaluation of two concepts (10 and
    ' 20 tests): grades Uno 8 and 17, Dos 9; Uno has the observation "Bien" and one absence.
    Private Shared Function GuardaEvaluacion() As Integer
        Using bd = Conexion()
            Dim clase As New clases
            Dim l = {"Uno", "Dos", "Tres"}.Select(Function(n) New alumnosclases With {.alumnos = New alumnos With {.Nombre = n}, .matriculas = New matriculas}).ToArray
            l(2).FechaBaja = New Date(2024, 1, 10)
            For Each x In l
                clase.alumnosclases.Add(x)
            Next
            l(0).faltasasistencias.Add(New faltasasistencias With {.HaFaltado = True})
            Dim e As New evaluacionespersonalizadas With {.clases = clase, .Descripcion = "Evaluacion"}
            Dim c1 As New conceptosaevaluar With {.Concepto = "Reading", .NumeroPruebas = 10}, c2 As New conceptosaevaluar With {.Concepto = "Writing", .NumeroPruebas = 20}
            e.conceptosaevaluar.Add(c1)
            e.conceptosaevaluar.Add(c2)
            For Each n In {(l(0), c1, 8), (l(0), c2, 17), (l(1), c1, 9)}
                e.calificacionesporalumnoyconcepto.Add(New calificacionesporalumnoyconcepto With {.alumnosclases = n.Item1, .conceptosaevaluar = n.Item2, .PruebasCorrectas = n.Item3})
            Next
            e.observacionesevaluacionespersonalizadas.Add(New observacionesevaluacionespersonalizadas With {.alumnosclases = l(0), .Observaciones = "Bien"})
            bd.evaluacionespersonalizadas.AddObject(e)
            bd.SaveChanges()
            Return e.idEvaluacion
        End Using
    End Function

End Class
