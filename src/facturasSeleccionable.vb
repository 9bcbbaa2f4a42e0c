''' <summary>
''' Pairs an invoice with its student, centre, class text and year-month so it can be picked in a
''' list.
''' </summary>
Public Class facturasSeleccionable
    Inherits Data.Entity.Core.Objects.DataClasses.EntityObject

    Sub New()
        ' New rows start picked.
        Seleccionar = True
    End Sub

    Public Property Seleccionar As Boolean
    Public Property Alumno As alumnos
    Public Property CentroAcademico As String
    Public Property DescripcionClase As String
    Public Property Factura As facturas
    Public Property AñoMes As Integer
End Class
