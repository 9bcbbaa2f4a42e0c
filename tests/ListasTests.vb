' poblaciones.ObtieneListaPoblaciones and enumeraciones.ObtieneResultadosTrinity: lists read
' once and kept for the whole process.
Public Class ListasTests

    ' Both caches live as long as the process, so a test that wants to see the rows it writes
    ' empties the cache first (other tests may have filled it before).
    Private Shared Sub VaciaCache(tipo As Type, campo As String)
        ' Writes Nothing into the private shared field through reflection, so the next call reads
        ' the table again. If the name does not match, GetField returns Nothing and SetValue
        ' throws.
        tipo.GetField(campo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub ListaDePoblacionesConSuProvinciaYGuardadaParaTodos()
        ' Every row this test writes carries this value, so its own municipalities can be picked
        ' out of a list that holds the whole shared table.
        Dim codigo = Unico()
        Using bd = Conexion()
            Dim provincia As New provincias With {.CodigoProvincia = codigo, .Nombre = "Sevilla " & codigo}
            bd.municipios.AddObject(New municipios With {.CodigoMunicipio = codigo & "1", .Nombre = "Sevilla " & codigo, .provincias = provincia})
            bd.municipios.AddObject(New municipios With {.CodigoMunicipio = codigo & "2", .Nombre = "Ecija " & codigo, .provincias = provincia})
            ' This municipality has no province, and the list keeps it with Provincia set to
            ' Nothing.
            bd.municipios.AddObject(New municipios With {.CodigoMunicipio = codigo & "3", .Nombre = "Sin provincia " & codigo})
            bd.SaveChanges()
        End Using
        ' Emptied after saving, so the first read below loads the rows just written.
        VaciaCache(GetType(poblaciones), "_ListaPoblaciones")
        Dim lista As List(Of PoblacionesProvincias)
        Using bd = Conexion()
            lista = poblaciones.ObtieneListaPoblaciones(bd)
            ' One entry per municipios row, including the rows without a province.
            Assert.Equal(bd.municipios.Count, lista.Count)
        End Using
        Dim mias = lista.Where(Function(p) p.CodigoMunicipio.StartsWith(codigo)).OrderBy(Function(p) p.CodigoMunicipio).ToList
        Assert.Equal({codigo & "1", codigo & "2", codigo & "3"}, mias.Select(Function(p) p.CodigoMunicipio))
        Assert.Equal({"Sevilla " & codigo, "Ecija " & codigo, "Sin provincia " & codigo}, mias.Select(Function(p) p.Nombre))
        Assert.Equal({"Sevilla " & codigo, "Sevilla " & codigo, Nothing}, mias.Select(Function(p) p.Provincia))
        ' Later calls, even on another context or none, give the same list, without new rows.
        Using bd = Conexion()
            bd.municipios.AddObject(New municipios With {.CodigoMunicipio = codigo & "4", .Nombre = "Tarde " & codigo})
            bd.SaveChanges()
            ' The cached list comes back as the same instance whatever context is passed, even
            ' Nothing. The row saved just before the call is missing from it.
            Assert.Same(lista, poblaciones.ObtieneListaPoblaciones(bd))
        End Using
        Assert.Same(lista, poblaciones.ObtieneListaPoblaciones(Nothing))
        Assert.DoesNotContain(lista, Function(p) p.CodigoMunicipio = codigo & "4")
    End Sub

    <Fact>
    Public Sub ResultadosTrinitySonLasNotasDelGrupoRESTRI()
        Dim ids As New Dictionary(Of String, Integer)
        Dim enRESTRI As Integer
        Using bd = Conexion()
            ' Found by code or created in group RESTRI, with the grade name as the description;
            ' each id is kept.
            For Each nota In {"MERIT", "PASS", "DISTINCTION", "FAIL"}
                ids(nota) = Enumeracion(bd, "RESTRI", "RESTRI." & nota, nota).idEnumeracion
            Next
            ' A code from another group, which the result must leave out.
            Enumeracion(bd, "TIPREF", "TIPREF.REFUERZO")
            ' Counted before the cache is emptied, so the expected size includes rows left by
            ' earlier runs.
            enRESTRI = bd.enumeraciones.Count(Function(e) e.gruposenumeraciones.Grupo = "RESTRI")
        End Using
        VaciaCache(GetType(enumeraciones), "_ResTri")
        ' The call takes no context, so the profile is set first, as Conexion does for the other
        ' tests.
        Utilidades.EstableceCBD("Desarrollo")
        Dim resultados = enumeraciones.ObtieneResultadosTrinity()
        Assert.All(resultados, Sub(e) Assert.StartsWith("RESTRI.", e.Codigo))
        Assert.Equal(enRESTRI, resultados.Count)
        ' Every id collected above is among the results.
        Assert.Subset(resultados.Select(Function(e) e.idEnumeracion).ToHashSet, ids.Values.ToHashSet)
        ' Typed as its callers use it (alumnosclases.UltimoNivelTrinity): First with a lambda.
        Dim pass = resultados.First(Function(e) e.idEnumeracion = ids("PASS"))
        Assert.Equal("PASS", pass.Descripcion)
        Assert.Equal("RESTRI", pass.gruposenumeraciones.Grupo)
        ' A second call gives back the same instance.
        Assert.Same(resultados, enumeraciones.ObtieneResultadosTrinity())
    End Sub

End Class
