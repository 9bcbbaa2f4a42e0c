' Stands in for tsl5, the maker's own utility library: only the members the library calls.

Namespace tsl5.Datos

    Public Class BBDD
        Public Property Servidor As String
        Public Property DataBase As String
        Public Property Puerto As Integer
        Public Property Usuario As String
        Public Property Password As String
        Public Property Tipo As tsl5.Enumeraciones.TipoBD
    End Class

    Public Class DatosConfiguracionServicio
    End Class

End Namespace

Namespace tsl5

    Public Class Enumeraciones
        Public Enum TipoBD
            MySql
        End Enum
    End Class

    Public Class bbdd

        ' opcion1, opcion2, texto1 and texto2 are taken and ignored: the callers always pass
        ' False, False, "", "" and nothing in the library tells what they mean.
        Public Shared Function ObtieneEntityConnectionStringMysql(server As String, database As String, port As String, user As String, password As String, model As String, opcion1 As Boolean, opcion2 As Boolean, texto1 As String, texto2 As String, commandTimeout As UInteger) As String
            Dim constructor As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder
            With constructor
                .Server = server
                .Port = CUInt(port)
                .Database = database
                .Password = password
                .UserID = user
                .DefaultCommandTimeout = commandTimeout
                .CommandInterceptors = "tsl5.ColacionesMariaDB, stubs"
            End With
            Dim constructorEntidad As New System.Data.Entity.Core.EntityClient.EntityConnectionStringBuilder
            With constructorEntidad
                .Provider = "MySql.Data.MySqlClient"
                .ProviderConnectionString = constructor.ToString
                .Metadata = "res://*/" & model & ".csdl|res://*/" & model & ".ssdl|res://*/" & model & ".msl"
            End With
            Return constructorEntidad.ToString
        End Function

        ' The current time of the database server, asked of the server through the context.
        Public Shared Function AhoraMysql(ctx As System.Data.Entity.Core.Objects.ObjectContext) As Date
            Return ctx.ExecuteStoreQuery(Of DateTime)("SELECT NOW()").First
        End Function

    End Class

    Public Module Extensiones

        <Extension>
        Public Function NothingAVacio(texto As String) As String
            If texto Is Nothing Then Return ""
            Return texto
        End Function

    End Module

    Public Class Utilidades

        Private Shared ReadOnly Meses As String() = {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"}

        ' Month number 1 to 12 to its Spanish name.
        Public Shared Function MesCastellano(mes As Integer) As String
            Return Meses(mes - 1)
        End Function

        ' Whether two date intervals overlap, ends included; an end that is Nothing is open.
        Public Shared Function IntervalosFechasCoincidentes(inicio1 As Date, fin1 As Date, inicio2 As Date?, fin2 As Date?) As Boolean
            If inicio2.HasValue AndAlso inicio2.Value > fin1 Then Return False
            If fin2.HasValue AndAlso fin2.Value < inicio1 Then Return False
            Return True
        End Function

    End Class

End Namespace
