''' <summary>
''' Holds a municipality's code and name with its province name.
''' </summary>
Public Class PoblacionesProvincias
    Public Property CodigoMunicipio As String
    Public Property Nombre As String
    Public Property Provincia As String
End Class
