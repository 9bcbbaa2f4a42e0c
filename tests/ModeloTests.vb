''' <summary>
''' Checks the entity context as a whole. Each NuevaConexion overload must return a context with an
''' open connection, and a failed connection must throw an Exception whose message names the server,
''' database and port. Every ObjectSet must answer a query, and a graph of related entities saved
''' through one AddObject must read back through its relations.
''' </summary>
Public Class ModeloTests

    <Fact>
    Public Sub CadaSobrecargaDeNuevaConexionAbreElContexto()
        Utilidades.EstableceCBD("Desarrollo")
        ' The overloads tried are no argument, a service configuration, and the BBDD value that
        ' Utilidades.bbdd holds.
        For Each bd In {Utilidades.NuevaConexion(), Utilidades.NuevaConexion(New tsl5.Datos.DatosConfiguracionServicio), Utilidades.NuevaConexion(Utilidades.bbdd)}
            Using bd
                Assert.Equal(ConnectionState.Open, bd.Connection.State)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub SinServidorNuevaConexionDiceDondeNoPudoConectar()
        Utilidades.EstableceCBD("Desarrollo")
        ' Port 1 makes the connection fail. The message starts with fixed text that names the
        ' server, database and port, and the driver's error follows "Error: ".
        Dim otra As New tsl5.Datos.BBDD With {.Servidor = "localhost", .DataBase = "otra", .Puerto = 1, .Usuario = "root"}
        Dim ex = Assert.Throws(Of Exception)(Function() Utilidades.NuevaConexion(otra))
        Assert.StartsWith("No se puede conectar a localhost db: otra Puerto: 1 Error: ", ex.Message)
        ' A port changed on calnoriaEntities.bdga shows through Utilidades.bbdd, as the expected
        ' message proves. The Finally sets the profile again so later tests connect normally.
        calnoriaEntities.bdga.Puerto = 1
        Try
            ex = Assert.Throws(Of Exception)(Function() Utilidades.NuevaConexion(Utilidades.bbdd))
            Assert.StartsWith("No se puede conectar a localhost db: calnoria Puerto: 1 Error: ", ex.Message)
        Finally
            Utilidades.EstableceCBD("Desarrollo")
        End Try
    End Sub

    <Fact>
    Public Sub CadaConjuntoDelContextoSeConsulta()
        Using bd = Conexion()
            ' Sets are found by the name of their property type. The count is pinned, so adding a
            ' set to the model or removing one fails this test until the number is updated.
            Dim conjuntos = GetType(calnoriaEntities).GetProperties().Where(Function(p) p.PropertyType.Name.StartsWith("ObjectSet")).ToList
            Assert.Equal(124, conjuntos.Count)
            For Each p In conjuntos
                Dim consulta As IQueryable = p.GetValue(bd)
                ' Builds Queryable.FirstOrDefault over each set's expression and executes it, so
                ' every mapped table or view is queried once. A mapping that does not match the
                ' database throws.
                consulta.Provider.Execute(Of Object)(Expressions.Expression.Call(GetType(Queryable), "FirstOrDefault", {consulta.ElementType}, consulta.Expression))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub UnGrafoSeGuardaYSeLeePorSusRelaciones()
        Dim idAlumno As Integer
        Dim codigo = Unico()
        Using bd = Conexion()
            Dim provincia As New provincias With {.CodigoProvincia = codigo, .Nombre = "Provincia Grafo"}
            Dim centro As New centrosacademicos With {.Descripcion = "Centro Grafo"}
            Dim alumno As New alumnos With {.Nombre = "ana", .Apellidos = "grafo", .centrosacademicos = centro,
                .municipios = New municipios With {.CodigoMunicipio = codigo, .Nombre = "Villa Grafo", .provincias = provincia}}
            Dim matricula As New matriculas With {.alumnos = alumno, .Fecha = New Date(2023, 9, 15),
                .cursos = New cursos With {.Descripcion = "CURSO GRAFO", .CursoAcademico = "2023-2024", .Precio = 40}}
            Dim factura As New facturas With {.alumnos = alumno, .matriculas = matricula, .centrosacademicos = centro, .Importe = 40, .Mes = 202310}
            factura.detallesfacturas.Add(New detallesfacturas With {.Concepto = "Mensualidad", .Cantidad = 1, .Precio = 40, .Importe = 40})
            factura.recibos.Add(New recibos With {.Importe = 40, .FechaPago = New Date(2023, 10, 5), .cajas = New cajas With {.Descripcion = "Caja Grafo", .centrosacademicos = centro}})
            ' Only the student is added; the other new entities are reached from it through their
            ' references and saved with it.
            bd.alumnos.AddObject(alumno)
            bd.SaveChanges()
            idAlumno = alumno.idAlumno
        End Using
        Using bd = Conexion()
            Dim alumno = bd.alumnos.Include("matriculas.cursos").Include("facturas.recibos").Single(Function(x) x.idAlumno = idAlumno)
            Assert.Equal("CURSO GRAFO", alumno.matriculas.Single.cursos.Descripcion)
            Assert.Equal("Caja Grafo", alumno.facturas.Single.recibos.Single.cajas.Descripcion)
            Assert.Equal("Mensualidad", alumno.facturas.Single.detallesfacturas.Single.Concepto)
            Assert.Equal("Provincia Grafo", alumno.municipios.provincias.Nombre)
            ' Both paths lead to one instance, because the context keeps a single object per key.
            Assert.Same(alumno.centrosacademicos, alumno.facturas.Single.matriculas.alumnos.centrosacademicos)
        End Using
    End Sub

End Class
