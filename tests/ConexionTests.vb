''' <summary>
''' Tests for how Utilidades builds Entity Framework connection strings, picks a connection profile
''' by name or by default, lists the profiles and finds the configuration file. EstableceCBD changes
''' shared state that later connections read: the current profile in Utilidades.cs and the settings
''' in calnoriaEntities.bdga. For that reason, every test that switches profile puts "Desarrollo"
''' back in a Finally block, which is the profile Conexion expects. The assembly disables parallel
''' test runs for the same reason.
''' </summary>
Public Class ConexionTests

    <Fact>
    Public Sub ObtienescConstruyeLaCadenaEntity()
        ' The result is parsed back with EntityConnectionStringBuilder so that provider, metadata
        ' and the provider string can be checked separately.
        Dim b As New System.Data.Entity.Core.EntityClient.EntityConnectionStringBuilder(Utilidades.obtienesc("srv", "db", "13306", "u", "p"))
        Assert.Equal("MySql.Data.MySqlClient", b.Provider)
        Assert.Equal("res://*/telviRio.csdl|res://*/telviRio.ssdl|res://*/telviRio.msl", b.Metadata)
        ' The provider string holds the parts in this fixed order and adds a 60-second connection
        ' timeout.
        Assert.Equal("server=srv;port=13306;database=db;password=p;user id=u;connectiontimeout=60", b.ProviderConnectionString)
    End Sub

    <Fact>
    Public Sub ObtienescConPuertoMaloLanza()
        ' The port must convert to a number: text fails with a cast error, and a negative value
        ' fails with an overflow.
        Assert.Throws(Of InvalidCastException)(Function() Utilidades.obtienesc("srv", "db", "abc", "u", "p"))
        Assert.Throws(Of OverflowException)(Function() Utilidades.obtienesc("srv", "db", "-1", "u", "p"))
    End Sub

    <Fact>
    Public Sub EstableceCBDTomaElPerfilPorNombre()
        Try
            Utilidades.EstableceCBD("lunes")
            Assert.Equal("lunes", Utilidades.cs.Nombre)
            Assert.Equal("192.168.1.99", calnoriaEntities.bdga.Servidor)
            Assert.Equal(30001, calnoriaEntities.bdga.Puerto)
            Assert.Equal("calnoria", calnoriaEntities.bdga.DataBase)
            Assert.Equal("calnoria", calnoriaEntities.bdga.Usuario)
            ' Names are matched case-sensitively, so a different capitalisation is not found and
            ' throws.
            Assert.Throws(Of Exception)(Sub() Utilidades.EstableceCBD("Lunes"))
        Finally
            Utilidades.EstableceCBD("Desarrollo")
        End Try
    End Sub

    <Fact>
    Public Sub ListaConexionesDaLosVeintiunPerfilesEnSuOrden()
        Dim lista = Utilidades.ListaConexiones()
        ' There are 21 profiles in a fixed order: production, development, the seven weekdays and
        ' the twelve months.
        Dim nombres = "Producción Desarrollo lunes martes miercoles jueves viernes sabado domingo enero febrero marzo abril mayo junio julio agosto septiembre octubre noviembre diciembre"
        Assert.Equal(nombres, String.Join(" ", lista.Select(Function(c) c.Nombre)))
        Assert.Equal({13306, 22220, 30001, 30002, 30003, 30004, 30005, 30006, 30007}, lista.Take(9).Select(Function(c) c.PuertoLocal))
        ' The month profiles take consecutive local ports, one for each month.
        Assert.Equal(Enumerable.Range(30101, 12), lista.Skip(9).Select(Function(c) c.PuertoLocal))
        Dim desarrollo = lista(1)
        Assert.Equal({"localhost", "localhost", "root", "<DEV_PASSWORD>", "calnoria"}, {desarrollo.ServidorLocal, desarrollo.ServidorRemoto, desarrollo.Usuario, desarrollo.Contraseña, desarrollo.Database})
        For Each c In lista.Where(Function(x) x.Nombre <> "Desarrollo")
            ' Every profile except development shares one server pair, user and database.
            Assert.Equal({"192.168.1.99", "www.remote-server.example", "calnoria", "<PASSWORD>", "calnoria"}, {c.ServidorLocal, c.ServidorRemoto, c.Usuario, c.Contraseña, c.Database})
        Next
        ' A new list on every call: changing one leaves the next untouched.
        lista(0).Nombre = "otro"
        Assert.Equal("Producción", Utilidades.ListaConexiones()(0).Nombre)
    End Sub

    <Fact>
    Public Sub EstableceCBDSinForzarTomaElPrimerPerfilConSuServidorRemoto()
        ' Only the settings are checked: this profile names a fixed address, so no connection is opened.
        Try
            ' The Boolean overload takes the first profile and uses its remote server, while
            ' selecting by name uses the local one. Both use the same port.
            Utilidades.EstableceCBD(False)
            Assert.Equal("Producción", Utilidades.cs.Nombre)
            Assert.Equal("www.remote-server.example", calnoriaEntities.bdga.Servidor)
            Assert.Equal(13306, calnoriaEntities.bdga.Puerto)
            Assert.Equal("calnoria", calnoriaEntities.bdga.DataBase)
            Assert.Equal("calnoria", calnoriaEntities.bdga.Usuario)
            Assert.Equal("<PASSWORD>", calnoriaEntities.bdga.Password)
            Assert.Equal(tsl5.Enumeraciones.TipoBD.MySql, calnoriaEntities.bdga.Tipo)
            ' By name, the same profile takes its local server instead.
            Utilidades.EstableceCBD("Producción")
            Assert.Equal("192.168.1.99", calnoriaEntities.bdga.Servidor)
            Assert.Equal(13306, calnoriaEntities.bdga.Puerto)
        Finally
            Utilidades.EstableceCBD("Desarrollo")
        End Try
        ' Restoring "Desarrollo" replaces every field set by the production profile.
        Assert.Equal("localhost", calnoriaEntities.bdga.Servidor)
        Assert.Equal(22220, calnoriaEntities.bdga.Puerto)
        Assert.Equal("root", calnoriaEntities.bdga.Usuario)
    End Sub

    <Fact>
    Public Sub EstableceCBDSinPerfilDeEseNombreDejaElAnterior()
        Utilidades.EstableceCBD("Desarrollo")
        Dim anterior = calnoriaEntities.bdga
        ' The name without the accent matches no profile. The error arrives as a general Exception
        ' wrapping an InvalidOperationException.
        Dim ex = Assert.Throws(Of Exception)(Sub() Utilidades.EstableceCBD("Produccion"))
        Assert.IsType(Of InvalidOperationException)(ex.InnerException)
        ' The failed call leaves both the settings object and the current profile exactly as they
        ' were.
        Assert.Same(anterior, calnoriaEntities.bdga)
        Assert.Equal("Desarrollo", Utilidades.cs.Nombre)
    End Sub

    <Fact>
    Public Sub ObtieneFicheroConfiguracionTomaElDeLaRutaSiExiste()
        ' Backslash paths: under Mono they need MONO_IOMAP=all, which .ci/run sets.
        Dim ruta = IO.Path.Combine(IO.Path.GetTempPath(), "cfg" & Unico())
        IO.Directory.CreateDirectory(ruta)
        Try
            Dim porDefecto = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\garlavan\Servidor\ServicioConfig.xml"
            ' While the folder has no ServicioConfig.xml, the default path under common
            ' application data is returned.
            Assert.Equal(porDefecto, Utilidades.ObtieneFicheroConfiguracion(ruta))
            IO.File.WriteAllText(IO.Path.Combine(ruta, "ServicioConfig.xml"), "<configuracion />")
            Dim fichero = Utilidades.ObtieneFicheroConfiguracion(ruta)
            Assert.Equal(ruta & "\ServicioConfig.xml", fichero)
            Assert.Equal("<configuracion />", IO.File.ReadAllText(fichero))
            ' A folder that does not exist also falls back to the default.
            Assert.Equal(porDefecto, Utilidades.ObtieneFicheroConfiguracion(ruta & "-otra"))
        Finally
            IO.Directory.Delete(ruta, True)
        End Try
    End Sub

End Class
