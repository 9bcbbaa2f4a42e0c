' Stands in for tsWPF, a WPF helper library: only the members the library calls. The Excel
' export hands the xlsx work to ClosedXML.

Namespace tsWPF

    Public Enum TiposTareaProgresoEnum
        Barra
        [Error]
    End Enum

    Public Class TareaProgreso
        Public Property id As Integer
        Public Property Progreso As Integer
        Public Property Tipo As TiposTareaProgresoEnum
        Public Property Descripcion As String
        Public Property FechaInicio As Date
    End Class

End Namespace

Namespace tsWPF.Utilidades

    Public Class Varias

        ' One worksheet per inner list, named by the matching entry of nombresHojas: a header row
        ' with the names of T's public properties, then one row per item with their values.
        Public Shared Function ListaIEnumerableAExcel(Of T)(listas As List(Of List(Of T)), nombresHojas As List(Of String)) As Byte()
            Dim propiedades = GetType(T).GetProperties()
            Using libro As New ClosedXML.Excel.XLWorkbook
                For i As Integer = 0 To listas.Count - 1
                    Dim hoja = libro.Worksheets.Add(nombresHojas(i))
                    For c As Integer = 0 To propiedades.Length - 1
                        hoja.Cell(1, c + 1).Value = propiedades(c).Name
                    Next
                    Dim fila As Integer = 1
                    For Each elemento In listas(i)
                        fila += 1
                        For c As Integer = 0 To propiedades.Length - 1
                            hoja.Cell(fila, c + 1).Value = propiedades(c).GetValue(elemento)
                        Next
                    Next
                Next
                Using ms As New MemoryStream
                    libro.SaveAs(ms)
                    Return ms.ToArray
                End Using
            End Using
        End Function

    End Class

End Namespace
