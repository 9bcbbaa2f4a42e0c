' Stands in for what the MySQL server would answer to SHOW COLLATION. MariaDB 10.11 also lists
' collations whose Id is NULL, which MySql.Data 6.9 cannot read when it opens a connection, so
' only the rows that have an Id are returned. Named in the connection string as
' "tsl5.ColacionesMariaDB, stubs".

Namespace tsl5

    Public Class ColacionesMariaDB
        Inherits MySql.Data.MySqlClient.BaseCommandInterceptor

        Public Overrides Function ExecuteReader(sql As String, behavior As System.Data.CommandBehavior, ByRef returnValue As MySql.Data.MySqlClient.MySqlDataReader) As Boolean
            If sql <> "SHOW COLLATION" Then Return False
            returnValue = New MySql.Data.MySqlClient.MySqlCommand("SHOW COLLATION WHERE Id IS NOT NULL", ActiveConnection).ExecuteReader(behavior)
            Return True
        End Function

    End Class

End Namespace
