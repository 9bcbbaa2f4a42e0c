''' <summary>
''' Tests of the properties a student derives: name, address, sex and age labels, the current and
''' previous class and enrolment, the amount still owed, pending support lessons, and the values
''' RellenaPropiedadesSL fixes. The Grafos helpers build courses, enrolments and classes in memory.
''' Relee saves the finished graph once, through a context of its own, before the caller reads it
''' back. So a test must attach everything to the student before calling Relee; tests that skip
''' Relee read unsaved objects.
''' </summary>
Public Class AlumnosTests

    <Fact>
    Public Sub EtiquetasDelAlumno()
        ' Fresh codes for the municipality and the province on each run.
        Dim c = Unico()
        Using bd = Conexion()
            Dim a As alumnos = Relee(bd, New alumnos With {.Apellidos = "PEREZ  RUIZ", .Nombre = "ana maria", .Direccion = "Calle Mayor 1", .CodigoPostal = "28001",
                .Sexo = "MUJER", .FechaNacimiento = Today.AddDays(-3653), .FechaAlta = New Date(2021, 3, 5), .centrosacademicos = New centrosacademicos With {.Descripcion = "Centro A"},
                .municipios = New municipios With {.CodigoMunicipio = c, .Nombre = "Madrid", .provincias = New provincias With {.CodigoProvincia = c, .Nombre = "Madrid"}}})
            ' Expected: every word of surname and name capitalised, the double space of PEREZ
            ' RUIZ cut to one, and the surname first.
            Assert.Equal("Perez Ruiz, Ana Maria", a.NombreCompleto)
            ' Kept exactly as stored, double space and lower case included.
            Assert.Equal("PEREZ  RUIZ, ana maria", a.NombreCompletoMayusculas)
            ' Address and postcode, then after a dash the municipality and, in parentheses, its
            ' province.
            Assert.Equal("Calle Mayor 1 28001 - Madrid (Madrid)", a.DireccionCompleta)
            Assert.Equal("FEMALE", a.SexoIngles)
            Assert.Equal(10, a.Edad)
            Assert.Equal(2021, a.AñoAlta)
            Assert.Equal("Centro A", a.CentroAcademico)
        End Using
    End Sub

    <Fact>
    Public Sub EtiquetasSinDatosOpcionales()
        Dim a As New alumnos With {.Direccion = "Calle Mayor 1", .CodigoPostal = "28001", .FechaNacimiento = Today.AddDays(-3652)}
        ' With no municipality only the address and postcode remain, with no dash.
        Assert.Equal("Calle Mayor 1 28001", a.DireccionCompleta)
        ' No sex and HOMBRE are both expected to give MALE; MUJER gave FEMALE above.
        Assert.Equal("MALE", a.SexoIngles)
        a.Sexo = "HOMBRE"
        Assert.Equal("MALE", a.SexoIngles)
        Assert.Equal(9, a.Edad)
        ' No FechaAlta is expected to give 0, and no centre an empty string.
        Assert.Equal(0, a.AñoAlta)
        Assert.Equal("", a.CentroAcademico)
    End Sub

    <Fact>
    Public Sub ClaseYMatriculaActualYAnterior()
        Dim a As New alumnos With {.Nombre = "Luis"}
        Dim r1 = Inscribe(a, Curso("CURSO 23-24", 2023), "C1")
        r1.clases.nivelestrinity = New nivelestrinity With {.Descripcion = "GESE 2"}
        ' With fin 2099 the 24-25 course runs until 30 Jun 2099, which makes it the current one;
        ' the 23-24 course ended on 30 Jun 2024.
        Dim r2 = Inscribe(a, Curso("CURSO 24-25", 2024, 2099), "C2")
        r2.clases.nivelestrinity = New nivelestrinity With {.Descripcion = "GESE 3"}
        Using bd = Conexion()
            Dim leido As alumnos = Relee(bd, a)
            Assert.Equal("C2", leido.ClaseActual.Descripcion)
            Assert.Equal(r2.idMatricula, leido.MatriculaActual.idmatricula)
            Assert.Equal("GESE 3", leido.NivelTrinityClaseActual)
            Assert.Equal("CURSO 24-25", leido.Curso)
            Assert.Equal(r1.idalumnoclase, leido.ClaseAnterior.idalumnoclase)
            Assert.Equal(r1.idMatricula, leido.MatriculaAnterior.idmatricula)
            Assert.Equal("GESE 2", leido.NivelTrinityClaseAnterior)
        End Using
        Dim conBaja As New alumnos
        Inscribe(conBaja, Curso("CURSO 24-25", 2024, 2099), "C2")
        ' An unsaved link that left today and has no class sits beside the current one;
        ' ClaseActual is still expected to give C2.
        conBaja.alumnosclases.Add(New alumnosclases With {.FechaBaja = Today})
        Assert.Equal("C2", conBaja.ClaseActual.Descripcion)
    End Sub

    <Fact>
    Public Sub SinClaseVigenteLaUltimaEsLaAnteriorYLaMatriculaSeBuscaAparte()
        Dim a As New alumnos With {.Nombre = "Marta"}
        Dim r1 = Inscribe(a, Curso("CURSO 23-24", 2023), "C1")
        r1.clases.nivelestrinity = New nivelestrinity With {.Descripcion = "GESE 2"}
        ' Of the newer links, one was left on 1 Oct 2024, one is a support enrolment and one is a
        ' summer course. None is expected as the current class, and ClaseAnterior still skips them
        ' to reach C1.
        Inscribe(a, Curso("CURSO 24-25", 2024, 2099), "Baja").FechaBaja = New Date(2024, 10, 1)
        Inscribe(a, Curso("CURSO 24-25", 2024, 2099), "Refuerzo").ComoRefuerzo = True
        Inscribe(a, Curso("SUMMER 2025", 2025, 2099), "Verano")
        ' An enrolment in a running course with no class. Setting alumnos links it to the student,
        ' so Relee saves it.
        Dim sinClase As New matriculas With {.alumnos = a, .cursos = Curso("CURSO 25-26", 2025, 2099), .Fecha = Today}
        ' A second enrolment made today, whose course has no dates; the expected current enrolment
        ' is sinClase, not this one.
        a.matriculas.Add(New matriculas With {.cursos = New cursos With {.Descripcion = "SIN FIN"}, .Fecha = Today})
        Using bd = Conexion()
            Dim leido As alumnos = Relee(bd, a)
            Assert.Null(leido.ClaseActual)
            Assert.Null(leido.Curso)
            Assert.Equal(r1.idalumnoclase, leido.ClaseAnterior.idalumnoclase)
            Assert.Equal("GESE 2", leido.NivelTrinityClaseAnterior)
            Assert.Equal(sinClase.idmatricula, leido.MatriculaActual.idmatricula)
        End Using
    End Sub

    <Fact>
    Public Sub ImportePendienteSumaLasFacturas()
        Dim a As New alumnos With {.Nombre = "Nuria"}
        ' Pending amounts of 10, 0 and -5 add up to 5; the invoice amount of 40 plays no part.
        For Each pendiente In {10, 0, -5}
            a.facturas.Add(New facturas With {.Importe = 40, .ImportePendiente = pendiente})
        Next
        Using bd = Conexion()
            Dim leido As alumnos = Relee(bd, a)
            Assert.Equal(5.0, leido.ImportePendiente)
        End Using
    End Sub

    <Fact>
    Public Sub RefuerzosPendientesSinLosDeRefuerzoNiLosPasados()
        Using bd = Conexion()
            Dim examen = Enumeracion(bd, "TIPREF", "TIPREF.EXAMEN")
            Dim refuerzo = Enumeracion(bd, "TIPREF", "TIPREF.REFUERZO")
            Dim a As New alumnos With {.Nombre = "Olga"}
            ' Only tomorrow's exam lesson is expected; tomorrow's support-type lesson and
            ' yesterday's exam are left out.
            Dim manana = Leccion(a, Today.AddDays(1), examen.idEnumeracion)
            Leccion(a, Today.AddDays(1), refuerzo.idEnumeracion)
            Leccion(a, Today.AddDays(-1), examen.idEnumeracion)
            Dim leido As alumnos = Relee(bd, a)
            Assert.Equal({manana.idClaseRefuerzo}, leido.RefuerzosPendientes.Select(Function(x) x.idClaseRefuerzo))
        End Using
    End Sub

    <Fact>
    Public Sub RefuerzosPendientesSinTipoDeHoyYNoDejados()
        Dim a As New alumnos With {.Nombre = "Pablo"}
        ' A lesson dated today with no type is expected as pending, so today counts and a missing
        ' type does not exclude it.
        Dim hoy = Leccion(a, Today, Nothing)
        ' A lesson two days ahead that the student left today is expected to be left out.
        Leccion(a, Today.AddDays(2), Nothing).FechaBaja = Today
        Using bd = Conexion()
            Dim leido As alumnos = Relee(bd, a)
            Assert.Equal({hoy.idClaseRefuerzo}, leido.RefuerzosPendientes.Select(Function(x) x.idClaseRefuerzo))
        End Using
    End Sub

    <Fact>
    Public Sub RellenaPropiedadesSLFijaLosValoresDerivados()
        Using bd = Conexion()
            Dim a As alumnos = Relee(bd, New alumnos With {.Apellidos = "PEREZ", .Nombre = "ANA"})
            ' After this call, NombreCompleto is expected to keep the value derived at that moment
            ' and not follow later changes to Apellidos.
            alumnos.RellenaPropiedadesSL(New List(Of alumnos) From {a})
            a.Apellidos = "GOMEZ"
            Assert.Equal("Perez, Ana", a.NombreCompleto)
        End Using
    End Sub

    Private Function Leccion(a As alumnos, fecha As Date, tipo As Integer?) As alumnosrefuerzos
        ' Each call makes a new support lesson and the student's link to it; the link is returned
        ' so a test can set its FechaBaja or read the lesson id after saving.
        Dim ar As New alumnosrefuerzos With {.clasesrefuerzo = New clasesrefuerzo With {.Fecha = fecha, .idTipoRefuerzo = tipo}}
        a.alumnosrefuerzos.Add(ar)
        Return ar
    End Function

End Class

' Shared by the tests of students, classes and teachers: a graph is saved through a context of its
' own and its root read back through the caller's context, so the jobs walk it by lazy loading.
Friend Module Grafos

    ''' <summary>
    ''' AddObject takes the entity set named after the type, so this serves only entity types whose
    ''' set has the same name as their class. The root and everything it reaches are saved. raiz is
    ''' late bound, and the EntityKey that save gives it fetches the row through bd, where the
    ''' properties then load lazily.
    ''' </summary>
    Function Relee(bd As calnoriaEntities, raiz As Object) As Object
        Using otro = Conexion()
            otro.AddObject(raiz.GetType.Name, raiz)
            otro.SaveChanges()
        End Using
        Return bd.GetObjectByKey(raiz.EntityKey)
    End Function

    Function Unico() As String
        ' Ten hex characters of a new GUID, used to keep names and codes apart between runs.
        Return Guid.NewGuid.ToString("N").Substring(0, 10)
    End Function

    ' A school year from 1 September of año to 30 June of the year after, or of fin when given.
    Function Curso(descripcion As String, año As Integer, Optional fin As Integer = 0) As cursos
        ' Example: Curso("INGLES 23-24", 2023) gives CursoAcademico 2023-2024 and runs from 1 Sep
        ' 2023 to 30 Jun 2024; with fin 2099 it ends on 30 Jun 2099 instead.
        Return New cursos With {.Descripcion = descripcion, .CursoAcademico = año & "-" & (año + 1), .FechaInicio = New Date(año, 9, 1),
            .FechaFin = New Date(If(fin = 0, año + 1, fin), 6, 30)}
    End Function

    ' The student's enrolment in the course and a class of that course, signed up at its start.
    Function Inscribe(a As alumnos, c As cursos, clase As String) As alumnosclases
        ' Each call makes a new enrolment and a new class, even for the same course, and c must
        ' have a FechaInicio. Setting alumnos puts both the enrolment and the link among the
        ' student's collections, so saving either the student or the link saves all of them.
        Dim m As New matriculas With {.alumnos = a, .cursos = c, .Fecha = c.FechaInicio}
        Return New alumnosclases With {.alumnos = a, .matriculas = m, .FechaInscripcion = c.FechaInicio,
            .clases = New clases With {.Descripcion = clase, .cursos = c, .FechaInicioClase = c.FechaInicio.Value}}
    End Function

    ' An invoice line with its concept and, when given, a product of that description; idProducto
    ' is set too, since movimientoscaja tells a product line by it and facturas by the product.
    Function Linea(concepto As String, Optional producto As String = Nothing) As detallesfacturas
        If producto Is Nothing Then Return New detallesfacturas With {.Concepto = concepto}
        Return New detallesfacturas With {.Concepto = concepto, .idProducto = 1, .productos = New productos With {.Descripcion = producto}}
    End Function

End Module
