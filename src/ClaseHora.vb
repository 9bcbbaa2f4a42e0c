''' <summary>
''' Logic-free holder of an id, name, weekday text, date, TimeSpan start and end, and two integer
''' counts.
''' </summary>
Public Class ClaseHora
    Public Property id As String
    Public Property Nombre As String
    Public Property DiaSemana As String
    Public Property Dia As DateTime
    Public Property HoraInicio As TimeSpan
    Public Property HoraFin As TimeSpan
    Public Property NumeroAlumnos As Integer
    Public Property NumeroFaltas As Integer
End Class
