''' <summary>
''' Tests how transport runs and their routes describe themselves: each test stores runs, routes and
''' student class links through one connection, then reads them back through a new one, so the
''' assertions see only saved data. The helper Transporte builds a run from a time, a place and day
''' letters. The helper Viaja links a new student to a run through one of the ten drop-off or
''' pick-up columns, chosen by name. The expected texts and counts are traced from the rows each
''' test creates.
''' </summary>
Public Class TransportesTests

    ' A run at 07:45 from Plaza Mayor on Monday and Thursday with no route (Monday: three
    ' drop-offs, one withdrawn, and two pick-ups, one in an ended course; Thursday: one drop-off),
    ' and a Monday and Wednesday route with stops B (08:50) and A (08:30).
    <Fact>
    Public Sub TransporteYRutaDescripcionesYCuentas()
        Dim idSuelto, idA As Integer
        Using bd = Conexion()
            Dim suelto = Transporte(bd, 7, 45, "Plaza Mayor", "LJ")
            ' The route shares the run type looked up for the first run, so all three runs and the
            ' route carry the same idTipo.
            Dim ruta As New grupostransportes With {.Lunes = True, .Miercoles = True, .HoraInicio = New TimeSpan(8, 30, 0), .HoraFin = New TimeSpan(9, 15, 0), .idTipo = suelto.idTipo}
            Dim b = Transporte(bd, 8, 50, "B", "LX"), a = Transporte(bd, 8, 30, "A", "LX")
            ' B is added before A on purpose: the expected route description lists A, B by time,
            ' not by insertion order.
            ruta.transportes.Add(b)
            ruta.transportes.Add(a)
            ' Saving first gives the runs their generated ids, which Viaja writes into the student
            ' rows.
            bd.SaveChanges()
            idSuelto = suelto.idTransporte
            idA = a.idTransporte
            Dim actual As New clases With {.cursos = New cursos With {.FechaFin = New Date(2099, 6, 30)}}, acabada As New clases With {.cursos = New cursos With {.FechaFin = New Date(2023, 6, 30)}}
            Viaja(bd, actual, idSuelto, "EntregaLunes")
            Viaja(bd, actual, idSuelto, "EntregaLunes")
            ' Marks this one drop-off as withdrawn. Monday then has five rows, and the expected
            ' L=4 leaves out only this one.
            Viaja(bd, actual, idSuelto, "EntregaLunes").FechaBaja = New Date(2024, 1, 10)
            Viaja(bd, actual, idSuelto, "RecogidaLunes")
            ' This row's course ended in 2023, so it is counted in L=4 but not in the current-only
            ' L=3.
            Viaja(bd, acabada, idSuelto, "RecogidaLunes")
            Viaja(bd, actual, idSuelto, "EntregaJueves")
            Viaja(bd, actual, idA, "EntregaMiercoles")
            ' The route's counts add both stops: Monday has only this ended-course pick-up on B
            ' (L=1, current L=0), and Wednesday has A's drop-off (X=1).
            Viaja(bd, acabada, b.idTransporte, "RecogidaLunes")
            bd.SaveChanges()
        End Using
        Using bd = Conexion()
            Dim suelto = bd.transportes.Single(Function(x) x.idTransporte = idSuelto), a = bd.transportes.Single(Function(x) x.idTransporte = idA)
            Assert.Equal({"07:45 Plaza Mayor (Ruta No definida)", "Lunes, Jueves", "L=4 J=1", "L=3 J=1"}, {suelto.DescripcionDetallada, suelto.Dias, suelto.NumeroAlumnos, suelto.NumeroAlumnosActuales})
            ' A stop on a route shows the route's current counts, L=0 X=1, not its own.
            Assert.Equal("08:30 A (Nº Alumnos Ruta: L=0 X=1)", a.DescripcionDetallada)
            Dim ruta = a.grupostransportes
            Assert.Equal({"L , X  (08:30 -09:15) A, B", "A, B", "Lunes, Miercoles", "L=1 X=1", "L=0 X=1"}, {ruta.Descripcion, ruta.Lugares, ruta.Dias, ruta.NumeroAlumnos, ruta.NumeroAlumnosActuales})
        End Using
    End Sub

    ' Each drop-off and pick-up alias reads its own day's column; each day counts both.
    <Fact>
    Public Sub CadaDiaDeEntregaYRecogidaLeeSuColumna()
        ' Builds all ten column names, from EntregaLunes through RecogidaViernes.
        Dim columnas = (From tipo In {"Entrega", "Recogida"} From dia In {"Lunes", "Martes", "Miercoles", "Jueves", "Viernes"} Select tipo & dia).ToList
        Dim id As Integer, filas As Dictionary(Of String, alumnosclases)
        Using bd = Conexion()
            Dim t = Transporte(bd, 8, 0, "A", "LMXJV")
            bd.SaveChanges()
            id = t.idTransporte
            Dim clase As New clases With {.cursos = New cursos}
            ' Keeps each column's row so every alias can be checked to hold exactly the row
            ' written through it.
            filas = columnas.ToDictionary(Function(c) c, Function(c) Viaja(bd, clase, id, c))
            bd.SaveChanges()
        End Using
        Using bd = Conexion()
            Dim t = bd.transportes.Single(Function(x) x.idTransporte = id)
            Assert.Equal(columnas.Select(Function(c) c & " " & filas(c).idalumnoclase),
                         columnas.Select(Function(c) c & " " & String.Join(",", CType(CallByName(t, "transporte" & c, CallType.Get), IEnumerable(Of alumnosclases)).Select(Function(x) x.idalumnoclase))))
            ' Each day gets one drop-off and one pick-up, so every count is 2. A course with no
            ' end date set still counts as current.
            Assert.Equal({"L=2 M=2 X=2 J=2 V=2", "L=2 M=2 X=2 J=2 V=2"}, {t.NumeroAlumnos, t.NumeroAlumnosActuales})
        End Using
    End Sub

    <Fact>
    Public Sub SinDiasNiHoras()
        Dim t As New transportes, ruta As New grupostransportes
        ' An empty run or route gives placeholder texts instead of failing.
        Assert.Equal({" ** NO ASIGNADA **", "", " ** NO ASIGNADA **", " (XX:XX - XX:XX) "}, {t.Dias, t.NumeroAlumnos, ruta.Dias, ruta.Descripcion})
    End Sub

    ' A new student's class link, riding transport id on the column idTransporte<columna>.
    Private Shared Function Viaja(bd As calnoriaEntities, c As clases, id As Integer, columna As String) As alumnosclases
        Dim a As New alumnos
        ' Each call makes a new student, shared by the class link and its enrolment, so every row
        ' counts as a different student.
        Dim fila As New alumnosclases With {.alumnos = a, .matriculas = New matriculas With {.alumnos = a}, .clases = c}
        ' Sets the property by name, so one helper serves every drop-off and pick-up column.
        CallByName(fila, "idTransporte" & columna, CallType.Let, id)
        bd.alumnosclases.AddObject(fila)
        Return fila
    End Function

    Private Shared Function Transporte(bd As calnoriaEntities, hora As Integer, minuto As Integer, lugar As String, dias As String) As transportes
        ' Day letters follow Spanish initials, with X for Wednesday, so "LX" means Monday and
        ' Wednesday. The place key drops spaces and upper-cases, so "Plaza Mayor" gives
        ' "LUGTRA.PLAZAMAYOR".
        Dim t As New transportes With {.Hora = New TimeSpan(hora, minuto, 0), .Lunes = dias.Contains("L"), .Martes = dias.Contains("M"), .Miercoles = dias.Contains("X"), .Jueves = dias.Contains("J"), .Viernes = dias.Contains("V"),
            .idTipo = Enumeracion(bd, "TIPTRA", "TIPTRA.RUTA").idEnumeracion, .idLugar = Enumeracion(bd, "LUGTRA", "LUGTRA." & lugar.Replace(" ", "").ToUpper, lugar).idEnumeracion}
        bd.transportes.AddObject(t)
        Return t
    End Function

End Class
