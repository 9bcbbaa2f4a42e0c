''' <summary>
''' Holds one set of per-student data as an Entity Framework EntityObject, with no logic of its own.
''' It combines a reference to an alumnos entity, an integer id, twenty nullable numeric slots, free
''' text, an evaluacionespersonalizadas reference, an absence count and a list of
''' calificacionesporalumnoyconcepto.
''' </summary>
Public Class CalificacionPorAlumno
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    Public Property Alumno As alumnos
    Public Property idAlumnoClase As Integer
    ''' <summary>
    ''' Nullable, so an unset slot stays Nothing instead of reading as 0. Slots 1 to 20 are separate
    ''' properties, so code must name each one it reads.
    ''' </summary>
    Public Property PruebasAcertadas1 As Nullable(Of Double)
    Public Property PruebasAcertadas2 As Nullable(Of Double)
    Public Property PruebasAcertadas3 As Nullable(Of Double)
    Public Property PruebasAcertadas4 As Nullable(Of Double)
    Public Property PruebasAcertadas5 As Nullable(Of Double)
    Public Property PruebasAcertadas6 As Nullable(Of Double)
    Public Property PruebasAcertadas7 As Nullable(Of Double)
    Public Property PruebasAcertadas8 As Nullable(Of Double)
    Public Property PruebasAcertadas9 As Nullable(Of Double)
    Public Property PruebasAcertadas10 As Nullable(Of Double)
    Public Property PruebasAcertadas11 As Nullable(Of Double)
    Public Property PruebasAcertadas12 As Nullable(Of Double)
    Public Property PruebasAcertadas13 As Nullable(Of Double)
    Public Property PruebasAcertadas14 As Nullable(Of Double)
    Public Property PruebasAcertadas15 As Nullable(Of Double)
    Public Property PruebasAcertadas16 As Nullable(Of Double)
    Public Property PruebasAcertadas17 As Nullable(Of Double)
    Public Property PruebasAcertadas18 As Nullable(Of Double)
    Public Property PruebasAcertadas19 As Nullable(Of Double)
    Public Property PruebasAcertadas20 As Nullable(Of Double)
    Public Property Observaciones As String
    Public Property Evaluacion As evaluacionespersonalizadas
    Public Property FaltasAsistencia As Integer

    ''' <summary>
    ''' Not created here, so it is Nothing until a caller assigns a list.
    ''' </summary>
    Public Property Calificaciones As List(Of calificacionesporalumnoyconcepto)


End Class
