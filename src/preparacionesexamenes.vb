' Builds a plain-text student roster for this record, optionally limited to a set of student ids,
' and merges the optional date with the start and end times into full date-time values.
Partial Public Class preparacionesexamenes

    Public Shared Function ObtieneListaAlumnos(c As preparacionesexamenes, Optional la As List(Of Integer) = Nothing) As String

        Dim r As String = "Alumnos:" & vbNewLine

        For Each ape As alumnospreparacionesexamenes In (c.alumnospreparacionesexamenes.ToList)
            ' With no id list every linked student is listed; an empty list leaves only the header
            ' line.
            If la Is Nothing Then
                r &= ape.alumnos.NombreCompletoMayusculas & vbNewLine
            Else
                If la.Contains(ape.idAlumno) Then
                    r &= ape.alumnos.NombreCompletoMayusculas & vbNewLine
                End If
            End If
        Next

        Return r

    End Function

    ReadOnly Property FechaHoraInicio As Date?
        Get
            If Me.Fecha.HasValue AndAlso Me.HoraInicio.HasValue Then
                ' Only the hour and minute components are used, so a start of 9:45:30 becomes
                ' 9:45:00 on Fecha's day.
                Return New Date(Me.Fecha.Value.Year, Me.Fecha.Value.Month, Me.Fecha.Value.Day, Me.HoraInicio.Value.Hours, Me.HoraInicio.Value.Minutes, 0)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ReadOnly Property FechaHoraFin As Date?
        Get
            ' Returns Nothing unless both the date and the end time are set.
            If Me.Fecha.HasValue AndAlso Me.HoraFin.HasValue Then
                Return New Date(Me.Fecha.Value.Year, Me.Fecha.Value.Month, Me.Fecha.Value.Day, Me.HoraFin.Value.Hours, Me.HoraFin.Value.Minutes, 0)
            Else
                Return Nothing
            End If
        End Get
    End Property

End Class
