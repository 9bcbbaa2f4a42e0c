''' <summary>
''' Collects start and end time pairs and adds up their durations in hours.
''' </summary>
Public Class Horas
    Public Sub New()
        Me.ListadoPares = New List(Of ParHoras)()
    End Sub

    Public Property ListadoPares As List(Of ParHoras)

    ''' <summary>
    ''' Appends without checking order or overlap.
    ''' </summary>
    Public Sub AñadePar(HoraInicio As TimeSpan, HoraFin As TimeSpan)
        Me.ListadoPares.Add(New ParHoras() With {.HoraInicio = HoraInicio, .HoraFin = HoraFin})
    End Sub

    Public ReadOnly Property TotalHoras As Double
        Get
            Dim dTotalHoras As Double = 0

            For Each oPar As ParHoras In ListadoPares
                ' Each pair adds end minus start, so 9:00 to 11:30 adds 2.5; an end before its
                ' start subtracts.
                dTotalHoras += oPar.HoraFin.Subtract(oPar.HoraInicio).TotalHours
            Next

            Return dTotalHoras
        End Get
    End Property

End Class
