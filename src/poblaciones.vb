''' <summary>
''' Keeps every municipality with its province name in a shared list, filled from the database on
''' first use.
''' </summary>
Public Class poblaciones
    Private Shared _ListaPoblaciones As List(Of PoblacionesProvincias)

    Public Shared Function ObtieneListaPoblaciones(bd As calnoriaEntities) As List(Of PoblacionesProvincias)
        ' Only the first call's context loads data; later calls ignore bd and return the same
        ' list.
        If _ListaPoblaciones Is Nothing Then
            ' AsEnumerable moves the projection into memory after the query.
            _ListaPoblaciones = (From m In bd.municipios Select m, provincia = m.provincias.Nombre).AsEnumerable.Select(Function(regmuni) New PoblacionesProvincias With {.CodigoMunicipio = regmuni.m.CodigoMunicipio, .Nombre = regmuni.m.Nombre, .Provincia = regmuni.provincia}).ToList
        End If

        Return _ListaPoblaciones
    End Function

End Class
