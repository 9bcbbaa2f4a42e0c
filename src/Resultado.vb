''' <summary>
''' Holds a description, a student count, four category amounts plus SinCalificar, and a matching
''' Porcentaje field for each. Nothing here computes the percentages, so callers must keep them
''' consistent with the amounts.
''' </summary>
Public Class Resultado
    Public Property Descripcion As String
    Public Property NumeroAlumnos As Integer
    Public Property Distinction As Double
    Public Property Merit As Double
    Public Property Pass As Double
    Public Property Fail As Double
    Public Property SinCalificar As Double
    Public Property PorcentajeDistinction As Double
    Public Property PorcentajeMerit As Double
    Public Property PorcentajePass As Double
    Public Property PorcentajeFail As Double
    Public Property PorcentajeSinCalificar As Double
End Class
''' <summary>
''' Has the same fields as Resultado but is a separate type with no inheritance, so a change to one
''' class does not reach the other.
''' </summary>
Public Class ResultadoDesglosado
    Public Property Descripcion As String
    Public Property NumeroAlumnos As Integer
    Public Property Distinction As Double
    Public Property Merit As Double
    Public Property Pass As Double
    Public Property Fail As Double
    Public Property SinCalificar As Double
    Public Property PorcentajeDistinction As Double
    Public Property PorcentajeMerit As Double
    Public Property PorcentajePass As Double
    Public Property PorcentajeFail As Double
    Public Property PorcentajeSinCalificar As Double
End Class
