''' <summary>
''' Tests the shortcuts a student travel group gives to its members. One group is stored with a
''' monitor, two students in different subgroups, one invoice with a receipt and several related
''' lists. It is then read back through a new connection. The assertions check who counts as
''' monitor, companion or traveller, and that agenda and teaching plan come back sorted by date.
''' </summary>
Public Class ViajesTests

    ' Monitor m and student a1 in subgroup "A", student a2 in "B"; a1 has an invoice with one
    ' receipt, a2 none. Agenda and teaching plan are saved out of date order.
    <Fact>
    Public Sub MonitoresAlumnosYAtajosDelGrupo()
        Dim id As Integer
        Using bd = Conexion()
            Dim g As New gruposalumnos With {.Descripcion = "Viaje"}
            ' Each tuple holds name, subgroup and the monitor flag.
            For Each m In {("m", "A", True), ("a1", "A", False), ("a2", "B", False)}
                g.alumnosdegrupos.Add(New alumnosdegrupos With {.alumnos = New alumnos With {.Nombre = m.Item1}, .Grupo = m.Item2, .EsMonitor = m.Item3})
            Next
            Dim factura As New facturas
            factura.recibos.Add(New recibos With {.FechaPago = New Date(2024, 6, 1), .Importe = 40})
            ' Index 1 is a1, the second member added, so only a1 gets the invoice.
            g.alumnosdegrupos.ElementAt(1).facturas = factura
            g.agendagruposalumnos.Add(New agendagruposalumnos With {.Descripcion = "Vuelta", .FechaInicio = New Date(2024, 7, 10)})
            ' Added after "Vuelta" though it is earlier, so the expected "Ida,Vuelta" proves the
            ' list is sorted by FechaInicio.
            g.agendagruposalumnos.Add(New agendagruposalumnos With {.Descripcion = "Ida", .FechaInicio = New Date(2024, 7, 1)})
            Dim tipo = Enumeracion(bd, "TIPPPE", "TIPPPE.ACTIVIDAD").idEnumeracion
            g.programacionpedagogica_ce.Add(New programacionpedagogica_ce With {.Descripcion = "Museo", .Fecha = New Date(2024, 7, 5), .idTipo = tipo})
            ' Dated before "Museo" but added after it, so "Playa,Museo" proves sorting by Fecha.
            g.programacionpedagogica_ce.Add(New programacionpedagogica_ce With {.Descripcion = "Playa", .Fecha = New Date(2024, 7, 2), .idTipo = tipo})
            g.informaciongeneralviajes.Add(New informaciongeneralviajes With {.Descripcion = "Maleta"})
            g.lugaresdeinteresgrupos.Add(New lugaresdeinteresgrupos With {.Descripcion = "Catedral"})
            g.programaciondiaria_ce.Add(New programaciondiaria_ce With {.Descripcion = "Dia 1"})
            g.documentosgruposalumnos.Add(New documentosgruposalumnos With {.Descripcion = "Seguro"})
            bd.gruposalumnos.AddObject(g)
            bd.SaveChanges()
            id = g.idGrupo
        End Using
        Using bd = Conexion()
            Dim g = bd.gruposalumnos.Single(Function(x) x.idGrupo = id)
            Dim nombres = Function(l As IEnumerable(Of alumnosdegrupos)) String.Join(",", l.Select(Function(x) x.alumnos.Nombre))
            ' The monitor is kept out of AlumnosDelViaje, which lists only the two students.
            Assert.Equal({"m", "a1,a2"}, {nombres(g.Monitores), nombres(g.AlumnosDelViaje)})
            Dim a1 = g.alumnosdegrupos.Single(Function(x) x.alumnos.Nombre = "a1"), a2 = g.alumnosdegrupos.Single(Function(x) x.alumnos.Nombre = "a2")
            ' a1's companions are only m, because a2 is in subgroup B and a1 itself is left out.
            Assert.Equal({"m", "m"}, {nombres(a1.Companneros), nombres(a1.MonitoresDeGrupos)})
            Assert.Equal({"Ida,Vuelta", "Playa,Museo", "Maleta", "Catedral", "Dia 1", "Seguro"},
                         {String.Join(",", a1.AgendaGruposAlumnos.Select(Function(x) x.Descripcion)), String.Join(",", a1.ProgramacionPedagogicaCE.Select(Function(x) x.Descripcion)),
                          a1.InformacionGeneralViajes.Single.Descripcion, a1.LugaresDeInteresGrupos.Single.Descripcion, a1.ProgramacionDiariaCE.Single.Descripcion, a1.DocumentosGruposAlumnos.Single.Descripcion})
            Assert.Equal(40.0, a1.Recibos.Single.Importe)
            ' With no invoice, Recibos is Nothing rather than an empty list.
            Assert.Null(a2.Recibos)
        End Using
    End Sub

End Class
