' Stands in for what the MySQL server would answer to SHOW COLLATION. MariaDB 10.11 also lists
' collations whose Id is NULL, which MySql.Data 6.9 cannot read when it opens a connection, so
' only the rows that have an Id are returned. It also names the 3-byte UTF-8 character set
' "utf8mb3", which MySql.Data 6.9 does not know (it throws "Character set 'utf8mb3' is not
' supported" on the first utf8mb3 column, such as the information_schema columns it reads to call
' a stored procedure); that set is given under its MySQL name "utf8". Named in the connection
' string as "tsl5.ColacionesMariaDB, stubs".

Namespace tsl5

    Public Class ColacionesMariaDB
        Inherits MySql.Data.MySqlClient.BaseCommandInterceptor

        Private Const Colaciones As String =
            "SELECT COLLATION_NAME AS `Collation`, IF(CHARACTER_SET_NAME = 'utf8mb3', 'utf8', CHARACTER_SET_NAME) AS `Charset`, " &
            "ID AS `Id`, IS_DEFAULT AS `Default`, IS_COMPILED AS `Compiled`, SORTLEN AS `Sortlen` " &
            "FROM information_schema.COLLATIONS WHERE ID IS NOT NULL"

        Public Overrides Function ExecuteReader(sql As String, behavior As System.Data.CommandBehavior, ByRef returnValue As MySql.Data.MySqlClient.MySqlDataReader) As Boolean
            If sql <> "SHOW COLLATION" Then Return False
            returnValue = New MySql.Data.MySqlClient.MySqlCommand(Colaciones, ActiveConnection).ExecuteReader(behavior)
            Return True
        End Function

    End Class

End Namespace
