''' <summary>
''' Serializable data holder that links Clase and Unidad strings with an order, an optional date and
''' two integer counts.
''' </summary>
<Serializable>
Public Class ClaseUnidad
    Public Property id As String
    Public Property Clase As String
    Public Property Unidad As String
    Public Property Orden As Integer
    Public Property Fecha As Nullable(Of Date)
    Public Property TotalObjetivosAEvaluar As Integer
    Public Property NumeroObjetivosEvaluados As Integer

End Class
