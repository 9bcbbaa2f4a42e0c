' The online-class mail runs on the day the test runs: the classes meet every weekday, so a
' weekday gives one mail with the workbook and a Saturday or Sunday gives none.
Public Class CorreoClaseOnlineTests

    <Fact>
    Public Sub GeneraElCorreoDelDiaConLaHojaDeCadaClase()
        Dim correo = GeneraCorreo(Clase("B1 ONLINE", 17, Alumno("Luis"), Alumno("Eva")))
        If FinDeSemana() Then
            Assert.Null(correo)
            Return
        End If
        Dim fecha = Today.ToString("dd MMMM yyyy", New Globalization.CultureInfo("en-GB"))
        Assert.Equal("English Skills Online Clases Ana for " & fecha, correo.Asunto)
        Assert.Equal("Hello Ana, I enclose a list of the students for " & fecha, correo.Cuerpo)
        Using bd = Conexion()
            Assert.Equal(bd.enumeraciones.First(Function(x) x.Codigo = "VAR.EMAILADVTOCLON").ValorAlfabeticoLargo, correo.Copia)
            Assert.Equal(bd.enumeraciones.First(Function(x) x.Codigo = "TIPFIC.ADJUNTO").idEnumeracion, correo.ficheros.idTipo)
        End Using
        Assert.Equal("Online Clases_" & Today.ToString("yyyyMMdd") & ".xlsx", correo.ficheros.NombreFichero)
        Using libro As New ClosedXML.Excel.XLWorkbook(New IO.MemoryStream(correo.ficheros.Fichero))
            Dim hoja = libro.Worksheet("Class 1")
            Assert.Equal("Class MO TU WE TH FR 17:00-18:30", hoja.Cell("A1").GetString)
            Assert.Equal({"Name", "Online, Luis", "Online, Eva"}, {"A3", "A4", "A5"}.Select(Function(c) hoja.Cell(c).GetString))
        End Using
    End Sub

    ' Sheets follow today's start time; a class without "ONLINE" lists only its online students;
    ' withdrawn students, online or not, are left out, and a class with none active gets no sheet.
    <Fact>
    Public Sub HojasPorHoraSoloAlumnosOnlineYActivos()
        Dim correo = GeneraCorreo(Clase("B2", 18, Alumno("Presencial"), Alumno("Remoto", True), Alumno("RemotoBaja", True, baja:=True)),
                                  Clase("C1 ONLINE", 16, Alumno("Activo"), Alumno("Baja", baja:=True)),
                                  Clase("A2 ONLINE", 10, Alumno("Antiguo", baja:=True)))
        If FinDeSemana() Then
            Assert.Null(correo)
            Return
        End If
        Using libro As New ClosedXML.Excel.XLWorkbook(New IO.MemoryStream(correo.ficheros.Fichero))
            Assert.Equal({"Class 1", "Class 2"}, libro.Worksheets.Select(Function(h) h.Name))
            Assert.Equal({"Class MO TU WE TH FR 16:00-17:30", "Online, Activo", ""}, {"A1", "A4", "A5"}.Select(Function(c) libro.Worksheet("Class 1").Cell(c).GetString))
            Assert.Equal({"Class MO TU WE TH FR 18:00-19:30", "Online, Remoto", ""}, {"A1", "A4", "A5"}.Select(Function(c) libro.Worksheet("Class 2").Cell(c).GetString))
        End Using
    End Sub

    Private Shared Function FinDeSemana() As Boolean
        Return Today.DayOfWeek = DayOfWeek.Saturday OrElse Today.DayOfWeek = DayOfWeek.Sunday
    End Function

    Private Shared Function Alumno(nombre As String, Optional online As Boolean = False, Optional baja As Boolean = False) As alumnosclases
        Dim a As New alumnos With {.Nombre = nombre, .Apellidos = "Online", .EmailAlumno = nombre & "@x"}
        Return New alumnosclases With {.alumnos = a, .matriculas = New matriculas With {.alumnos = a}, .Online = online, .FechaBaja = If(baja, Today.AddDays(-1), CType(Nothing, Date?))}
    End Function

    ' A class that started a month ago, in a current course, meeting every weekday for 90 minutes.
    Private Shared Function Clase(descripcion As String, hora As Integer, ParamArray alumnos() As alumnosclases) As clases
        Dim ini = New TimeSpan(hora, 0, 0), fin = New TimeSpan(hora + 1, 30, 0)
        Dim c As New clases With {.Descripcion = descripcion, .FechaInicioClase = Today.AddMonths(-1),
            .HoraInicioLunes = ini, .HoraFinLunes = fin, .HoraInicioMartes = ini, .HoraFinMartes = fin, .HoraInicioMiercoles = ini, .HoraFinMiercoles = fin,
            .HoraInicioJueves = ini, .HoraFinJueves = fin, .HoraInicioViernes = ini, .HoraFinViernes = fin,
            .cursos = New cursos With {.Descripcion = "CURSO ONLINE", .FechaInicio = Today.AddMonths(-1), .FechaFin = Today.AddMonths(1)}}
        For Each a In alumnos
            c.alumnosclases.Add(a)
        Next
        Return c
    End Function

    ' Saves teacher "Ana" with these classes, runs the job on the teacher as read back, and returns
    ' the mail it recorded for her (with its file), or Nothing.
    Private Shared Function GeneraCorreo(ParamArray clases() As clases) As correos
        Dim email = Unico() & "@x"
        Dim idProfesor As Integer
        Using bd = Conexion()
            If Not bd.cuentascorreo.Any(Function(x) x.Codigo = "INFO") Then bd.cuentascorreo.AddObject(New cuentascorreo With {.Codigo = "INFO", .Remitente = "info@x"})
            Dim aviso = Enumeracion(bd, "VAR", "VAR.EMAILADVTOCLON")
            If aviso.ValorAlfabeticoLargo Is Nothing Then aviso.ValorAlfabeticoLargo = "avisos@x"
            Enumeracion(bd, "TIPFIC", "TIPFIC.ADJUNTO")
            Dim profesor As New profesores With {.Nombre = "Ana", .email1 = email}
            For Each c In clases
                profesor.clases.Add(c)
            Next
            bd.profesores.AddObject(profesor)
            bd.SaveChanges()
            idProfesor = profesor.idProfesor
        End Using
        Using bd = Conexion()
            bd.profesores.Single(Function(x) x.idProfesor = idProfesor).GeneraCorreoClaseOnline(bd)
            Return bd.correos.Include("ficheros").Where(Function(x) x.Destinatario = email).SingleOrDefault
        End Using
    End Function

End Class
