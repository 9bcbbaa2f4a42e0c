''' <summary>
''' Holds one row of an economic summary: two strings for the academic centre and the concept, then
''' twelve numbered groups, each made of a student count, a total billed and a pending amount. The
''' class contains no logic, so callers set and read every property directly.
''' </summary>
Public Class DetalleResumenEconomico
    Public Property CentroAcademico As String
    Public Property Concepto As String
    ''' <summary>
    ''' Every numeric property is nullable, so a group with no data can stay Nothing rather than
    ''' show as zero; counts are Integer? and amounts are Double?.
    ''' </summary>
    Public Property NumeroAlumnos1 As Integer?
    Public Property TotalFacturado1 As Double?
    Public Property ImportePendiente1 As Double?
    Public Property NumeroAlumnos2 As Integer?
    Public Property TotalFacturado2 As Double?
    Public Property ImportePendiente2 As Double?
    Public Property NumeroAlumnos3 As Integer?
    Public Property TotalFacturado3 As Double?
    Public Property ImportePendiente3 As Double?
    Public Property NumeroAlumnos4 As Integer?
    Public Property TotalFacturado4 As Double?
    Public Property ImportePendiente4 As Double?
    Public Property NumeroAlumnos5 As Integer?
    Public Property TotalFacturado5 As Double?
    Public Property ImportePendiente5 As Double?
    Public Property NumeroAlumnos6 As Integer?
    Public Property TotalFacturado6 As Double?
    Public Property ImportePendiente6 As Double?
    Public Property NumeroAlumnos7 As Integer?
    Public Property TotalFacturado7 As Double?
    Public Property ImportePendiente7 As Double?
    Public Property NumeroAlumnos8 As Integer?
    Public Property TotalFacturado8 As Double?
    Public Property ImportePendiente8 As Double?
    Public Property NumeroAlumnos9 As Integer?
    Public Property TotalFacturado9 As Double?
    Public Property ImportePendiente9 As Double?
    Public Property NumeroAlumnos10 As Integer?
    Public Property TotalFacturado10 As Double?
    Public Property ImportePendiente10 As Double?
    Public Property NumeroAlumnos11 As Integer?
    Public Property TotalFacturado11 As Double?
    Public Property ImportePendiente11 As Double?
    ''' <summary>
    ''' Only the numeric suffix links a count to its two amounts, and groups 1 to 12 are separate
    ''' properties rather than a collection, so code must name each one to read it.
    ''' </summary>
    Public Property NumeroAlumnos12 As Integer?
    Public Property TotalFacturado12 As Double?
    Public Property ImportePendiente12 As Double?
End Class
