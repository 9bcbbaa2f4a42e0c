''' <summary>
''' Checks the display strings of several entities: a centre's name with its Trinity number, a
''' family's full address, and the unit labels of a book and of a Trinity level after a save and
''' reload. It also checks two construction defaults: a new mensajes takes the shared current user
''' id, and a new facturasSeleccionable starts selected.
''' </summary>
Public Class EtiquetasTests

    <Fact>
    Public Sub CentroConYSinNumeroTrinity()
        ' With a number set, the label is the description, then " Centro Trinity Nº: ", then the
        ' number. Without a number it is the description alone.
        Assert.Equal("Academia Norte Centro Trinity Nº: 1234", New centrosacademicos With {.Descripcion = "Academia Norte", .NumeroCentroTrinity = "1234"}.NombreYNumeroTrinity)
        Assert.Equal("Academia Norte", New centrosacademicos With {.Descripcion = "Academia Norte"}.NombreYNumeroTrinity)
    End Sub

    <Fact>
    Public Sub DireccionCompletaDeLaFamilia()
        Assert.Equal("A B - C", New familias With {.Direccion = "A", .CodigoPostal = "B", .Poblacion = "C"}.DireccionCompleta)
        ' Unset parts are not trimmed, so the separators remain: two spaces, then " - ".
        Assert.Equal("  - ", New familias().DireccionCompleta)
    End Sub

    ' Book "Starter" with units 5 and 123, and a unit of a Trinity level.
    <Fact>
    Public Sub UnidadesDeLibroYDeNivelYUnidadesDelLibro()
        Dim idLibro, idNivel As Integer
        Using bd = Conexion()
            Dim libro As New libros With {.Titulo = "Starter", .idTipoLibro = Enumeracion(bd, "TIPLIB", "TIPLIB.TEXTO").idEnumeracion}
            ' Unit 123 is added before unit 5, so the check has to sort by Orden. 5 shows as "05"
            ' and 123 as "123", so Orden is padded to at least two digits.
            libro.unidades.Add(New unidades With {.Orden = 123, .Descripcion = "Repaso"})
            libro.unidades.Add(New unidades With {.Orden = 5, .Descripcion = "Intro"})
            Dim nivel As New nivelestrinity With {.Descripcion = "GESE 2"}
            nivel.unidades.Add(New unidades With {.Orden = 3, .Descripcion = "Intro"})
            bd.libros.AddObject(libro)
            bd.nivelestrinity.AddObject(nivel)
            bd.SaveChanges()
            ' The ids exist only after SaveChanges. They are kept so the second context can find
            ' the same rows.
            idLibro = libro.idLibro
            idNivel = nivel.idNivel
        End Using
        Using bd = Conexion()
            Dim libro = bd.libros.Single(Function(x) x.idLibro = idLibro)
            Dim etiquetas = Function(u As unidades) $"{u.OrdenDescripcion}|{u.LibroONivel}|{u.Tipo}|{u.DescripcionDetallada}"
            Assert.Equal(2, libro.NumeroUnidades)
            ' The book title fills LibroONivel and Tipo is "Libro". DescripcionDetallada joins
            ' Tipo, the title, ".-" and OrdenDescripcion.
            Assert.Equal({"05 Intro|Starter|Libro|Libro Starter.-05 Intro", "123 Repaso|Starter|Libro|Libro Starter.-123 Repaso"}, libro.unidades.OrderBy(Function(u) u.Orden).Select(etiquetas))
            ' A level's unit uses the level description in place of a title, and its Tipo is
            ' "Trinity".
            Assert.Equal("03 Intro|GESE 2|Trinity|Trinity GESE 2.-03 Intro", etiquetas(bd.unidades.Single(Function(u) u.idNivelTrinity = idNivel)))
        End Using
    End Sub

    <Fact>
    Public Sub MensajeNuevoLlevaElUsuarioActual()
        Dim anterior = Utilidades.idUsuario
        Try
            Utilidades.idUsuario = 7
            Assert.Equal(7, New mensajes().idUsuario)
        Finally
            ' Utilidades.idUsuario is shared state. Restoring it in Finally keeps other tests
            ' unaffected even when the assert fails.
            Utilidades.idUsuario = anterior
        End Try
    End Sub

    <Fact>
    Public Sub FacturaSeleccionableEmpiezaMarcada()
        Assert.True(New facturasSeleccionable().Seleccionar)
    End Sub

End Class
