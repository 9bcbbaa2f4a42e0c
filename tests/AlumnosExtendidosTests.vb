Public Class AlumnosExtendidosTests

    <Fact>
    Public Sub LibroEdadYFormaDePago()
        Dim libro = Function(titulo As String, annos As Integer?) New vf_alumnosextendidos With {.TituloLibroTexto = titulo, .AnnosConMismoLibro = annos}.LibroTextoAño
        Assert.Equal({"Starter (2)", "Starter", "Starter", ""}, {libro("Starter", 2), libro("Starter", 1), libro("Starter", Nothing), libro(Nothing, 3)})
        Dim edad = Function(nacido As Date?) New vf_alumnosextendidos With {.FechaNacimiento = nacido}.Edad
        Assert.Equal(New Integer?() {10, 9, Nothing}, {edad(Today.AddYears(-10)), edad(Today.AddYears(-10).AddDays(1)), edad(Nothing)})
        Dim pago = Function(id As Integer?) New vf_alumnosextendidos With {.idFormaPago = id}.FormaPago
        Assert.Equal({"CONTADO", "DOMICILIACIÓN BANCARIA", "DESCONOCIDA", "SIN ASIGNAR"}, {pago(977), pago(978), pago(1), pago(Nothing)})
    End Sub

    ' The student joined a closed support group first, then the open one.
    <Fact>
    Public Sub FotoYGrupoDeRefuerzoAbierto()
        Dim nombre = "Refuerzo B1 " & Unico()
        Dim idAlumno = GuardaAlumno(nombre)
        Using bd = Conexion()
            Dim v = bd.vf_alumnosextendidos.Single(Function(x) x.idAlumno = idAlumno)
            Assert.Equal("foto " & nombre, v.ficheros.NombreFichero)
            Assert.Equal(nombre, v.RefuerzosActuales)
        End Using
    End Sub

    ' With the context's connection closed the photo is read through a new one; no photo id, an
    ' unknown id or a detached row give Nothing.
    <Fact>
    Public Sub FotoConConexionCerradaSinIdODesconocida()
        Dim nombre = "Refuerzo " & Unico()
        Dim idAlumno = GuardaAlumno(nombre)
        Using bd = Conexion()
            Dim v = bd.vf_alumnosextendidos.Single(Function(x) x.idAlumno = idAlumno)
            bd.Connection.Close()
            Assert.Equal("foto " & nombre, v.ficheros.NombreFichero)
            Dim idFoto = v.idFicheroFoto
            v.idFicheroFoto = -1
            Assert.Null(v.ficheros)
            v.idFicheroFoto = Nothing
            Assert.Null(v.ficheros)
            Assert.Null(New vf_alumnosextendidos With {.idFicheroFoto = idFoto}.ficheros)
        End Using
    End Sub

    ' A student in a closed support group and then in the open group nombre, with the photo
    ' "foto <nombre>" and a row in the extended view.
    Private Shared Function GuardaAlumno(nombre As String) As Integer
        Using bd = Conexion()
            Dim alumno As New alumnos With {.Nombre = "Extendido"}
            bd.alumnosgruporefuerzo.AddObject(New alumnosgruporefuerzo With {.alumnos = alumno, .gruporefuerzo = New gruporefuerzo With {.Nombre = "Cerrado", .FechaBaja = New Date(2024, 1, 10)}})
            bd.SaveChanges()
            bd.alumnosgruporefuerzo.AddObject(New alumnosgruporefuerzo With {.alumnos = alumno, .gruporefuerzo = New gruporefuerzo With {.Nombre = nombre}})
            Dim foto As New ficheros With {.NombreFichero = "foto " & nombre}
            bd.ficheros.AddObject(foto)
            bd.SaveChanges()
            bd.vf_alumnosextendidos.AddObject(New vf_alumnosextendidos With {.idAlumno = alumno.idAlumno, .idFicheroFoto = foto.idFichero})
            bd.SaveChanges()
            Return alumno.idAlumno
        End Using
    End Function

End Class
