' What the tests that use the database share: a context opened as the host opens it (profile
' "Desarrollo", then Utilidades.NuevaConexion) and enumerations found by code or created once.
Module BaseDatos

    Function Conexion() As calnoriaEntities
        Utilidades.EstableceCBD("Desarrollo")
        Return Utilidades.NuevaConexion()
    End Function

    Function Enumeracion(bd As calnoriaEntities, grupo As String, codigo As String, Optional descripcion As String = "") As enumeraciones
        Dim e = bd.enumeraciones.FirstOrDefault(Function(x) x.Codigo = codigo)
        If e IsNot Nothing Then Return e
        Dim g = bd.gruposenumeraciones.FirstOrDefault(Function(x) x.Grupo = grupo)
        If g Is Nothing Then g = New gruposenumeraciones With {.Grupo = grupo, .Descripcion = grupo}
        e = New enumeraciones With {.Codigo = codigo, .Descripcion = If(descripcion = "", codigo, descripcion), .gruposenumeraciones = g}
        bd.enumeraciones.AddObject(e)
        bd.SaveChanges()
        Return e
    End Function

End Module
