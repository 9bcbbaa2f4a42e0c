''' <summary>
''' Checks reinforcement groups. RellenaDiasRefuerzo fills the shared DiasRefuerzo list of the next
''' 20 non-Sunday days. Each of ClaseRefuerzoDia0 to ClaseRefuerzoDia19 lists the group's session
''' times on the matching day. Further checks cover the session count, the last session date and the
''' count of students not withdrawn. For a single session, the mail and message flags of each
''' student row are checked. DiasRefuerzo must be filled before sessions are dated from it.
''' </summary>
Public Class GruposRefuerzoTests

    ' The 20 days start today (Monday when today is Sunday) and skip Sundays. The group has
    ' two March sessions, two on day 0 and one at N:00 on each day N from 1 to 19, and two
    ' students, one withdrawn.
    <Fact>
    Public Sub CuentasUltimoRefuerzoYHorarioDeVeinteDias()
        gruporefuerzo.RellenaDiasRefuerzo()
        Dim dias = gruporefuerzo.DiasRefuerzo
        ' 24 consecutive days hold at most 4 Sundays, so at least 20 non-Sundays always remain to
        ' take.
        Assert.Equal(Enumerable.Range(0, 24).Select(Function(d) Today.AddDays(d)).Where(Function(d) d.DayOfWeek <> DayOfWeek.Sunday).Take(20), dias)
        Dim id As Integer
        Using bd = Conexion()
            Dim g As New gruporefuerzo With {.Nombre = "Refuerzo " & Unico()}
            g.clasesrefuerzo.Add(New clasesrefuerzo With {.Fecha = New Date(2024, 3, 5)})
            g.clasesrefuerzo.Add(New clasesrefuerzo With {.Fecha = New Date(2024, 3, 12)})
            g.clasesrefuerzo.Add(New clasesrefuerzo With {.Fecha = dias(0), .HoraInicio = New TimeSpan(9, 0, 0), .HoraFin = New TimeSpan(10, 30, 0)})
            g.alumnosgruporefuerzo.Add(New alumnosgruporefuerzo With {.alumnos = New alumnos})
            g.alumnosgruporefuerzo.Add(New alumnosgruporefuerzo With {.alumnos = New alumnos With {.FechaBaja = New Date(2024, 1, 10)}})
            bd.gruporefuerzo.AddObject(g)
            bd.SaveChanges()
            ' These sessions are added after the first save. The reload in a fresh context still
            ' sees all 23: 2 in March, 2 on day 0 and 19 more.
            g.clasesrefuerzo.Add(New clasesrefuerzo With {.Fecha = dias(0), .HoraInicio = New TimeSpan(17, 0, 0), .HoraFin = New TimeSpan(18, 0, 0)})
            For n = 1 To 19
                g.clasesrefuerzo.Add(New clasesrefuerzo With {.Fecha = dias(n), .HoraInicio = New TimeSpan(n, 0, 0), .HoraFin = New TimeSpan(n, 45, 0)})
            Next
            bd.SaveChanges()
            id = g.idGrupo
        End Using
        Using bd = Conexion()
            Dim g = bd.gruporefuerzo.Single(Function(x) x.idGrupo = id)
            Assert.Equal(23, g.NumeroClasesRefuerzo)
            ' The last date is the latest session, dias(19), not the first or last one added.
            Assert.Equal(dias(19), g.FechaUltimoRefuerzo.Value)
            ' The withdrawn student is not counted.
            Assert.Equal(1, g.NumeroAlumnos)
            ' The day properties are separate, so each is read by name. Day 0's two sessions are
            ' joined with ";" in HH:mm - HH:mm form.
            Assert.Equal({"09:00 - 10:30;17:00 - 18:00"}.Concat(Enumerable.Range(1, 19).Select(Function(n) $"{n:00}:00 - {n:00}:45")),
                         Enumerable.Range(0, 20).Select(Function(n) CStr(CallByName(g, "ClaseRefuerzoDia" & n, CallType.Get))))
        End Using
    End Sub

    ' With no session the group has no last date and an empty day.
    <Fact>
    Public Sub GrupoSinSesiones()
        Dim g As New gruporefuerzo
        ' With no sessions the count is 0, the last date is Nothing (printed empty) and day 0 is
        ' an empty string.
        Assert.Equal({"0", "", ""}, {g.NumeroClasesRefuerzo.ToString, g.FechaUltimoRefuerzo.ToString, g.ClaseRefuerzoDia0})
    End Sub

    ' The mail and the message both carry the tag "CLASE_REFUERZO" and this session's id.
    <Fact>
    Public Sub CorreoYMensajeDeLaClaseDeRefuerzo()
        Dim id As Integer
        Using bd = Conexion()
            Dim clase As New clasesrefuerzo With {.Fecha = Today}
            Dim a1 As New alumnos, a2 As New alumnos
            bd.alumnosrefuerzos.AddObject(New alumnosrefuerzos With {.alumnos = a1, .clasesrefuerzo = clase})
            bd.alumnosrefuerzos.AddObject(New alumnosrefuerzos With {.alumnos = a2, .clasesrefuerzo = clase})
            bd.SaveChanges()
            id = clase.idClaseRefuerzo
            a1.correos.Add(New correos With {.idAplicacion = id, .Aplicacion = "CLASE_REFUERZO"})
            a1.mensajes.Add(New mensajes With {.idUsuario = Nothing, .idAplicacion = id, .Aplicacion = "CLASE_REFUERZO"})
            ' For a2, the mail has the wrong tag and the message the wrong id, so both flags are
            ' False.
            a2.correos.Add(New correos With {.idAplicacion = id, .Aplicacion = "CLASE_EXAMEN"})
            a2.mensajes.Add(New mensajes With {.idUsuario = Nothing, .idAplicacion = id + 1, .Aplicacion = "CLASE_REFUERZO"})
            bd.SaveChanges()
        End Using
        Using bd = Conexion()
            Dim filas = bd.alumnosrefuerzos.Where(Function(x) x.idClaseRefuerzo = id).OrderBy(Function(x) x.idalumnosrefuerzos).ToList
            Assert.Equal({"True True", "False False"}, filas.Select(Function(x) x.CorreoEnviado & " " & x.MensajeEnviado))
        End Using
    End Sub

End Class
