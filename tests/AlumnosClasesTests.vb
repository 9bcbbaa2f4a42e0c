''' <summary>
''' Tests of what the student-class links (alumnosclases) derive: the class of the previous academic
''' year, the text of the last Trinity result, absence counts by month and by term, and whether the
''' student has left. Most tests build a student's enrolments and classes in memory with Inscribe
''' and Curso, then reread the link through Relee, so the properties are computed from lazily loaded
''' rows. Two of the tests read only objects that are never saved.
''' </summary>
Public Class AlumnosClasesTests

    <Fact>
    Public Sub ClaseCursoAnteriorEsLaDelAñoAcademicoPrevio()
        Dim a As New alumnos With {.Nombre = "Ana"}
        Inscribe(a, Curso("INGLES 23-24", 2023), "B1 Tarde")
        ' Only this link is reread, but the 2023 link is saved too, since both hang on the same
        ' student a and Relee saves everything reachable from the root.
        Dim actual = Inscribe(a, Curso("INGLES 24-25", 2024), "B2 Tarde")
        Using bd = Conexion()
            Dim ac As alumnosclases = Relee(bd, actual)
            Assert.Equal("B1 Tarde", ac.ClaseCursoAnterior.Descripcion)
        End Using
    End Sub

    <Fact>
    Public Sub ClaseCursoAnteriorSinVeranoConMatriculaDeBajaOSinMatricula()
        Dim a As New alumnos With {.Nombre = "Berta"}
        Inscribe(a, Curso("INGLES 23-24", 2023), "B1 Tarde")
        ' With año 2023, Curso gives this summer course the academic year 2023-2024 and dates from
        ' 1 Sep 2023 to 30 Jun 2024, the same as B1; the test expects the summer class to be
        ' skipped in favour of B1 Tarde.
        Inscribe(a, Curso("SUMMER 2024", 2023), "Verano")
        Dim conVerano = Inscribe(a, Curso("INGLES 24-25", 2024), "B2 Tarde")
        Dim b As New alumnos With {.Nombre = "Carlos"}
        ' Carlos left the 2023-24 enrolment on 15 Jan 2024, yet his A2 class is still expected as
        ' the previous one.
        Inscribe(b, Curso("INGLES 23-24", 2023), "A2 Tarde").matriculas.FechaBaja = New Date(2024, 1, 15)
        Dim conBaja = Inscribe(b, Curso("INGLES 24-25", 2024), "B1 Tarde")
        ' Dora has no earlier enrolment, so ClaseCursoAnterior is expected to be Nothing.
        Dim sinAnterior = Inscribe(New alumnos With {.Nombre = "Dora"}, Curso("INGLES 24-25", 2024), "B1 Tarde")
        Using bd = Conexion()
            Assert.Equal("B1 Tarde", CType(Relee(bd, conVerano), alumnosclases).ClaseCursoAnterior.Descripcion)
            Assert.Equal("A2 Tarde", CType(Relee(bd, conBaja), alumnosclases).ClaseCursoAnterior.Descripcion)
            Assert.Null(CType(Relee(bd, sinAnterior), alumnosclases).ClaseCursoAnterior)
        End Using
    End Sub

    <Fact>
    Public Sub UltimoNivelTrinityDaElResultadoDelUltimoExamen()
        Using bd = Conexion()
            Dim pass = NotasTrinity(bd)
            Dim a As New alumnos With {.Nombre = "Elena"}
            Dim m = Inscribe(a, Curso("INGLES 23-24", 2023), "B1 Tarde").matriculas
            m.convocatoriastrinity = New convocatoriastrinity With {.Anno = 2024, .Mes = 6, .centrosacademicos = New centrosacademicos With {.Descripcion = "Centro Norte"}}
            m.nivelestrinity = New nivelestrinity With {.Descripcion = "GESE 3"}
            m.idNotaListeningAndSpeaking = pass.idEnumeracion
            ' The Trinity data sits on the 2023-24 enrolment, while the property is read from the
            ' link of the following year.
            Dim ac As alumnosclases = Relee(bd, Inscribe(a, Curso("INGLES 24-25", 2024), "B2 Tarde"))
            ' Worked example: level GESE 3, then 2023-2024 (the CursoAcademico that Curso builds
            ' from 2023), then the listening grade's description, and nothing after the reading
            ' and writing label because that grade is unset.
            Assert.Equal("GESE 3 (Curso: 2023-2024 Nota Speaking and Listening: " & pass.Descripcion & " Nota Reading and Writing: )", ac.UltimoNivelTrinity)
        End Using
    End Sub

    <Fact>
    Public Sub UltimoNivelTrinitySinNotaEsNothingYConNotaQueNoEsTrinityVacio()
        Using bd = Conexion()
            NotasTrinity(bd)
            Dim enlaces As New List(Of alumnosclases)
            ' The test runs twice: once with no reading and writing grade, and once with a grade
            ' id from the TIPEVA group, which is not one of the RESTRI results.
            For Each nota In New Integer?() {Nothing, Enumeracion(bd, "TIPEVA", "TIPEVA.TRIMESTRE").idEnumeracion}
                Dim a As New alumnos With {.Nombre = "Fede"}
                Dim m = Inscribe(a, Curso("INGLES 23-24", 2023), "B1 Tarde").matriculas
                m.convocatoriastrinity = New convocatoriastrinity With {.Anno = 2024, .Mes = 6, .centrosacademicos = New centrosacademicos With {.Descripcion = "Centro Norte"}}
                m.nivelestrinity = New nivelestrinity With {.Descripcion = "GESE 3"}
                m.idNotaWritingAndReading = nota
                enlaces.Add(Relee(bd, Inscribe(a, Curso("INGLES 24-25", 2024), "B2 Tarde")))
            Next
            ' No grade is expected to give Nothing, while an id that is not a Trinity result gives
            ' an empty string.
            Assert.Null(enlaces(0).UltimoNivelTrinity)
            Assert.Equal("", enlaces(1).UltimoNivelTrinity)
        End Using
    End Sub

    <Fact>
    Public Sub FaltasPorMesDelEnlaceDeLaClaseYDeLaMatricula()
        Dim a As New alumnos With {.Nombre = "Gema"}
        Dim ac = Inscribe(a, Curso("INGLES 23-24", 2023), "B1 Tarde")
        ' Three of these dates fall in January (two in 2024, one in 2025) and one in February, so
        ' the expected month counts are 3 and 1; the months do not tell years apart.
        For Each f In {New Date(2024, 1, 10), New Date(2024, 1, 24), New Date(2025, 1, 8), New Date(2024, 2, 3)}
            ac.faltasasistencias.Add(New faltasasistencias With {.Fecha = f, .HaFaltado = True})
        Next
        ' Hugo's link is then moved onto Gema's class and left on 1 Mar 2024. His absence of 20
        ' Feb 2024 still counts for the class, giving 5 in total, 3 in January and 2 in February.
        Dim baja = Inscribe(New alumnos With {.Nombre = "Hugo"}, ac.matriculas.cursos, "otra")
        baja.clases = ac.clases
        baja.FechaBaja = New Date(2024, 3, 1)
        baja.faltasasistencias.Add(New faltasasistencias With {.Fecha = New Date(2024, 2, 20), .HaFaltado = True})
        For i = 1 To 3
            ' Three support lessons on 1, 2 and 3 Mar 2024, with only the first missed, so
            ' NumeroRefuerzos is 3 and FaltasAsistenciaClasesRefuerzo is 1.
            ac.matriculas.alumnosrefuerzos.Add(New alumnosrefuerzos With {.alumnos = a, .HaFaltado = (i = 1),
                .clasesrefuerzo = New clasesrefuerzo With {.Fecha = New Date(2024, 3, i)}})
        Next
        Using bd = Conexion()
            Dim leido As alumnosclases = Relee(bd, ac)
            Assert.Equal({4, 3, 1}, {leido.TotalFaltasAsistencia, leido.FaltasAsistencia01, leido.FaltasAsistencia02})
            Assert.Equal({5, 3, 2}, {leido.clases.TotalFaltasAsistencia, leido.clases.FaltasAsistencia01, leido.clases.FaltasAsistencia02})
            ' The enrolment counts 4, the same as Gema's link, because Hugo's absence belongs to
            ' another enrolment.
            Assert.Equal({4, 3, 1}, {leido.matriculas.FaltasAsistencia, leido.matriculas.NumeroRefuerzos, leido.matriculas.FaltasAsistenciaClasesRefuerzo})
        End Using
    End Sub

    <Fact>
    Public Sub FaltaSinFechaCuentaEnElTotalYRompeLosMeses()
        ' Nothing is saved here; the class is new and empty, so both totals come only from this
        ' one absence.
        Dim ac As New alumnosclases With {.clases = New clases}
        ac.faltasasistencias.Add(New faltasasistencias With {.HaFaltado = True})
        Assert.Equal(1, ac.TotalFaltasAsistencia)
        Assert.Equal(1, ac.clases.TotalFaltasAsistencia)
        ' An absence with no date counts in the totals, but reading any month's count is expected
        ' to throw InvalidOperationException.
        Assert.Throws(Of InvalidOperationException)(Function() ac.FaltasAsistencia05)
        Assert.Throws(Of InvalidOperationException)(Function() ac.clases.FaltasAsistencia05)
    End Sub

    <Fact>
    Public Sub FaltasTrimestralesCuentanDesdeLaEvaluacionAnteriorDelMismoTipo()
        Using bd = Conexion()
            Dim trimestre = Enumeracion(bd, "TIPEVA", "TIPEVA.TRIMESTRE").idEnumeracion
            Dim otra = Enumeracion(bd, "TIPEVA", "TIPEVA.PARCIAL").idEnumeracion
            Dim ac = Inscribe(New alumnos With {.Nombre = "Irene"}, Curso("INGLES 24-25", 2024), "B1 Tarde")
            Dim notas As New List(Of calificaciones)
            ' Term evaluations on 30 Oct and 20 Dec 2024, with a partial on 30 Nov between them,
            ' all of the link's class.
            For Each e In {(New Date(2024, 10, 30), trimestre), (New Date(2024, 11, 30), otra), (New Date(2024, 12, 20), trimestre)}
                notas.Add(New calificaciones With {.alumnosclases = ac, .evaluaciones = New evaluaciones With {.Fecha = e.Item1, .idTipo = e.Item2, .clases = ac.clases}})
            Next
            For Each f In {New Date(2024, 10, 30), New Date(2024, 11, 15), New Date(2024, 12, 20), New Date(2024, 12, 21)}
                ac.faltasasistencias.Add(New faltasasistencias With {.Fecha = f, .HaFaltado = True})
            Next
            Dim leido As alumnosclases = Relee(bd, ac)
            ' Grades are found by id because the reread link holds other instances than notas; the
            ' save done by Relee filled in their ids.
            Dim nota = Function(i As Integer) leido.calificaciones.Single(Function(x) x.idcalificacion = notas(i).idcalificacion)
            ' The first term has no earlier term evaluation, so it counts only the absence of 30
            ' Oct, which falls on its own date.
            Assert.Equal(1, nota(0).FaltasTrimestrales)
            ' From 30 Oct to 20 Dec, the absences of 15 Nov and 20 Dec count; 30 Oct belongs to
            ' the earlier term and 21 Dec comes after. The partial of 30 Nov does not split the
            ' period.
            Assert.Equal(2, nota(2).FaltasTrimestrales)
            Assert.False(nota(2).AlumnoDeBaja)
        End Using
    End Sub

    <Fact>
    Public Sub AlumnoDeBajaYFaltasTrimestralesConFechasQueFaltan()
        Dim ac = Inscribe(New alumnos, Curso("INGLES 24-25", 2024), "B1 Tarde")
        Dim primera As New calificaciones With {.alumnosclases = ac, .evaluaciones = New evaluaciones With {.Fecha = New Date(2024, 10, 30), .idTipo = 5, .clases = ac.clases}}
        Dim nota As New calificaciones With {.alumnosclases = ac, .evaluaciones = New evaluaciones With {.Fecha = New Date(2024, 12, 20), .idTipo = 5, .clases = ac.clases}}
        ' An evaluation of the same type with no date is added to the class next to the two above,
        ' and the counts below are still expected.
        ac.clases.evaluaciones.Add(New evaluaciones With {.idTipo = 5})
        ' Absences on 1 Oct, on 15 Nov and with no date; HaFaltado is left unset on all three.
        For Each f In New Date?() {New Date(2024, 10, 1), New Date(2024, 11, 15), Nothing}
            ac.faltasasistencias.Add(New faltasasistencias With {.Fecha = f})
        Next
        Assert.Equal(1, primera.FaltasTrimestrales)
        ' 1 Oct counts for the 30 Oct evaluation and 15 Nov for the 20 Dec one. The dateless
        ' absence counts for neither and, unlike the monthly counts, does not throw.
        Assert.Equal(1, nota.FaltasTrimestrales)
        ' A grade with no link is expected to count 0.
        Assert.Equal(0, New calificaciones With {.evaluaciones = nota.evaluaciones}.FaltasTrimestrales)
        ac.FechaBaja = Today
        ' AlumnoDeBaja is expected to be True when either the link or its enrolment has a
        ' FechaBaja.
        Assert.True(nota.AlumnoDeBaja)
        ac.FechaBaja = Nothing
        ac.matriculas.FechaBaja = Today
        Assert.True(nota.AlumnoDeBaja)
    End Sub

    ' The RESTRI grades, all four present before ObtieneResultadosTrinity first caches them; gives PASS.
    Private Function NotasTrinity(bd As calnoriaEntities) As enumeraciones
        For Each nota In {"MERIT", "DISTINCTION", "FAIL"}
            Enumeracion(bd, "RESTRI", "RESTRI." & nota, nota)
        Next
        ' Its id and Descripcion are what the first Trinity test stores as the listening grade and
        ' expects in the text.
        Return Enumeracion(bd, "RESTRI", "RESTRI.PASS", "PASS")
    End Function

End Class
