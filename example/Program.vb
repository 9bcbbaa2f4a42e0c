' The host's part: pick the "Desarrollo" profile, open a context and print the economic summary
' of the academic year given as the argument, then the students and their current class.
Module Program
    ''' <summary>
    ''' Months in academic-year order, September to August. Each month number is appended to a
    ''' property name, so Valor(c, "NumeroAlumnos", 9) reads NumeroAlumnos9.
    ''' </summary>
    ReadOnly Meses As Integer() = {9, 10, 11, 12, 1, 2, 3, 4, 5, 6, 7, 8}

    Function Main(args As String()) As Integer
        Dim año = If(args.Length > 0, args(0), "")
        Dim partes = año.Split("-"c)
        ' "2023-2024" passes: it has two numeric parts and 2024 = 2023 + 1. "2023-2025", "2023" or
        ' no argument at all fail and return 1 before any connection is opened.
        If partes.Length <> 2 OrElse Not IsNumeric(partes(0)) OrElse Not IsNumeric(partes(1)) OrElse CInt(partes(1)) <> CInt(partes(0)) + 1 Then
            Console.WriteLine("Indique el curso académico como 2023-2024.")
            Return 1
        End If
        Utilidades.EstableceCBD("Desarrollo")
        ' Using disposes the context even if a query throws.
        Using bd = Utilidades.NuevaConexion()
            Console.WriteLine("Resumen económico " & año & " (mes:alumnos/facturado/pendiente)")
            For Each c In ResumenEconomico.GenerarResumenEconomico(bd, año).Conceptos
                Console.WriteLine(c.CentroAcademico & " | " & c.Concepto & " |" & String.Concat(Meses.Select(Function(m) " " & m & ":" & Valor(c, "NumeroAlumnos", m) & "/" & Valor(c, "TotalFacturado", m) & "/" & Valor(c, "ImportePendiente", m))))
            Next
            Console.WriteLine("Alumnos")
            For Each a In bd.alumnos.ToList
                Console.WriteLine(a.NombreCompleto & " | " & If(a.ClaseActual Is Nothing, "", a.ClaseActual.Descripcion))
            Next
        End Using
        Return 0
    End Function

    Function Valor(c As DetalleResumenEconomico, nombre As String, mes As Integer) As Object
        ' GetProperty returns Nothing for an unknown name, so GetValue then throws a
        ' NullReferenceException.
        Return c.GetType.GetProperty(nombre & mes).GetValue(c)
    End Function
End Module
