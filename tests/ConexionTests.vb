Public Class ConexionTests

    <Fact>
    Public Sub ObtienescConstruyeLaCadenaEntity()
        Dim b As New System.Data.Entity.Core.EntityClient.EntityConnectionStringBuilder(Utilidades.obtienesc("srv", "db", "13306", "u", "p"))
        Assert.Equal("MySql.Data.MySqlClient", b.Provider)
        Assert.Equal("res://*/telviRio.csdl|res://*/telviRio.ssdl|res://*/telviRio.msl", b.Metadata)
        Assert.Equal("server=srv;port=13306;database=db;password=p;user id=u;connectiontimeout=60", b.ProviderConnectionString)
    End Sub

    <Fact>
    Public Sub ObtienescConPuertoMaloLanza()
        Assert.Throws(Of InvalidCastException)(Function() Utilidades.obtienesc("srv", "db", "abc", "u", "p"))
        Assert.Throws(Of OverflowException)(Function() Utilidades.obtienesc("srv", "db", "-1", "u", "p"))
    End Sub

    <Fact>
    Public Sub EstableceCBDTomaElPerfilPorNombre()
        Try
            Utilidades.EstableceCBD("lunes")
            Assert.Equal("lunes", Utilidades.cs.Nombre)
            Assert.Equal("192.168.1.99", calnoriaEntities.bdga.Servidor)
            Assert.Equal(30001, calnoriaEntities.bdga.Puerto)
            Assert.Equal("calnoria", calnoriaEntities.bdga.DataBase)
            Assert.Equal("calnoria", calnoriaEntities.bdga.Usuario)
            Assert.Throws(Of Exception)(Sub() Utilidades.EstableceCBD("Lunes"))
        Finally
            Utilidades.EstableceCBD("Desarrollo")
        End Try
    End Sub

End Class
