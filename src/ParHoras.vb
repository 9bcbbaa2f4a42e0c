''' <summary>
''' Holds one start and end time; Horas sums the gap.
''' </summary>
Public Class ParHoras
    Public Property HoraInicio As TimeSpan
    Public Property HoraFin As TimeSpan
End Class
