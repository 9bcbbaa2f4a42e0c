' Builds and opens Entity Framework contexts for a MySQL database whose connection settings are
' kept in a process-wide object on calnoriaEntities. The settings come from a fixed list of named
' entries produced by ListaConexiones. Either EstableceCBD overload picks one entry, stores it in
' cs and copies its user, password, database, server and port into calnoriaEntities.bdga. The
' NuevaConexion overloads call EstableceCBD lazily while those settings are still empty, then turn
' them into an entity connection string and return a context whose connection is already open.
' Alongside these sit enums, shared session properties and a lookup for a configuration file path.
Imports System.Data.Entity.Core.EntityClient
Imports tsl5
Public Class Utilidades
    ''' <summary>
    ''' Members carry explicit numbers, so reordering or inserting members keeps each existing
    ''' value, and a new member needs a number not yet used.
    ''' </summary>
    Enum TipoMovimiento
        INGRESO = 1
        GASTO = 2
        CIERRE = 3
        RECIBO = 4
        DEVOLUCION_RECIBO = 5
        APERTURA = 6
        TRASPASO = 7
    End Enum

    ''' <summary>
    ''' No explicit values are given, so NORMAL is 0, REDUCIDA is 1 and REDUCIDA_CON_GRAMATICA is 2.
    ''' Inserting a member earlier in the list shifts the numbers of every member after it.
    ''' </summary>
    Enum TipoCalificacion
        NORMAL
        REDUCIDA
        REDUCIDA_CON_GRAMATICA
    End Enum

    ''' <summary>
    ''' These are Shared, so each holds one value for the whole process; nothing in this class sets
    ''' or reads them.
    ''' </summary>
    Public Shared Property idUsuario As Integer
    Public Shared Property NombreUsuario As String
    Public Shared Property bbdd As tsl5.Datos.BBDD

    ''' <summary>
    ''' Builds a MySQL provider string from the parts and wraps it in an Entity Framework string
    ''' naming the MySQL provider and the model metadata. port must convert to an unsigned integer,
    ''' so "13306" works while an empty or negative value makes CUInt throw. The connection timeout
    ''' is fixed at 60 seconds.
    ''' </summary>
    Public Shared Function obtienesc(server As String, database As String, port As String, user As String, password As String) As String
        Dim Constructor As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder
        With Constructor
            .Server = server
            .Port = CUInt(port)
            .Database = database
            .Password = password
            .UserID = user
            .ConnectionTimeout = 60
        End With
        Dim sc As String = Constructor.ToString
        Dim constructorEntidad As New EntityConnectionStringBuilder
        With constructorEntidad
            .Provider = "MySql.Data.MySqlClient"
            .ProviderConnectionString = sc
            ' These resource names must match the model resources embedded under the name
            ' telviRio, or the context cannot load its mapping.
            .Metadata = "res://*/telviRio.csdl|res://*/telviRio.ssdl|res://*/telviRio.msl"
        End With
        Return constructorEntidad.ToString
    End Function

    ''' <summary>
    ''' Returns a context whose connection is already open, so the caller owns it and should dispose
    ''' it. On first use the settings are filled by EstableceCBD, which shows the selection dialog
    ''' only when a fixed local folder exists and otherwise takes the first list entry.
    ''' </summary>
    Public Shared Function NuevaConexion() As calnoriaEntities
        Try
            ' calnoriaEntities.bdga is shared by the whole process and is set up only on first
            ' use. Later calls reuse it, so switching database means calling EstableceCBD
            ' again.
            If calnoriaEntities.bdga Is Nothing Then
                EstableceCBD(IO.Directory.Exists("c:\jalberen.tfs"))
            End If
            Dim Dbc As calnoriaEntities = New calnoriaEntities(tsl5.bbdd.ObtieneEntityConnectionStringMysql(calnoriaEntities.bdga.Servidor, calnoriaEntities.bdga.DataBase, CStr(calnoriaEntities.bdga.Puerto), calnoriaEntities.bdga.Usuario, calnoriaEntities.bdga.Password, "telviRio", False, False, "", "", 180UI))
            ' Opening here makes connection failures surface inside this Try rather than at the
            ' first query.
            Dbc.Connection.Open()
            Return Dbc
        Catch ex As Exception
            ' Rewraps any failure with the same message and keeps the original as InnerException,
            ' so callers always receive a plain Exception.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' Builds and opens the context exactly as the parameterless overload does, reading server,
    ''' database, port and credentials from calnoriaEntities.bdga.
    ''' </summary>
    Public Shared Function NuevaConexion(cfg As Datos.DatosConfiguracionServicio) As calnoriaEntities
        Try
            If calnoriaEntities.bdga Is Nothing Then
                EstableceCBD(IO.Directory.Exists("c:\jalberen.tfs"))
            End If
            Dim Dbc As calnoriaEntities = New calnoriaEntities(tsl5.bbdd.ObtieneEntityConnectionStringMysql(calnoriaEntities.bdga.Servidor, calnoriaEntities.bdga.DataBase, CStr(calnoriaEntities.bdga.Puerto), calnoriaEntities.bdga.Usuario, calnoriaEntities.bdga.Password, "telviRio", False, False, "", "", 180UI))
            Dbc.Connection.Open()
            Return Dbc
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' Holds the entry chosen by the most recent EstableceCBD call, and is Nothing until one of
    ''' them has run.
    ''' </summary>
    Public Shared Property cs As Conexion


    ''' <summary>
    ''' Selects the entry whose Nombre equals nombreconexion exactly, case and accents included.
    ''' When no entry matches, First throws InvalidOperationException, which the outer Catch rewraps
    ''' before cs or bdga have been touched.
    ''' </summary>
    Public Shared Sub EstableceCBD(nombreconexion As String)
        Try
            Dim lista As List(Of Conexion) = ListaConexiones()
            cs = lista.First(Function(x) x.Nombre = nombreconexion)
            ' A fresh BBDD replaces the shared one, so contexts created after this point use the
            ' new entry's settings.
            calnoriaEntities.bdga = New Datos.BBDD()
            calnoriaEntities.bdga.Usuario = cs.Usuario
            calnoriaEntities.bdga.Password = cs.Contraseña
            calnoriaEntities.bdga.DataBase = cs.Database
            calnoriaEntities.bdga.Tipo = tsl5.Enumeraciones.TipoBD.MySql
            ' Only the production entry, and only on the machine with this name, is redirected to
            ' localhost; any other entry on that machine still goes through the lookup path below.
            If cs.Nombre = "Producción" AndAlso Environment.MachineName.ToUpper = "SERVIDOR-ES" Then
                calnoriaEntities.bdga.Servidor = "localhost"

            Else
                calnoriaEntities.bdga.Servidor = cs.ServidorLocal
                ' Lookup failures, including an empty address list, are swallowed, so the
                ' ServidorLocal value set just above stays in place.
                Try
                    ' A successful lookup takes its first address and replaces the server for
                    ' every entry except a localhost one, so only the port tells those entries apart.
                    If cs.ServidorLocal <> "localhost" Then
                        Dim ipAddress As String = Net.Dns.GetHostEntry("dbhost.example").AddressList(0).ToString
                        calnoriaEntities.bdga.Servidor = ipAddress
                    End If

                Catch
                End Try
            End If
            ' The port always comes from PuertoLocal, whichever server was chosen.
            calnoriaEntities.bdga.Puerto = cs.PuertoLocal
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the entry either from the selection dialog, when FuerzaSeleccion is True, or as the
    ''' first list item, then fills bdga the same way as the by-name overload. Given the order in
    ''' ListaConexiones, the first item is the production entry.
    ''' </summary>
    Public Shared Sub EstableceCBD(FuerzaSeleccion As Boolean)
        Try
            Dim lista As List(Of Conexion) = ListaConexiones()
            If FuerzaSeleccion Then
                Dim dlg As New dxwConexiones(lista)
                If dlg.ShowDialog Then
                    cs = dlg.ConexionSeleccionada
                Else
                    ' Falls back to the first entry when the dialog result converts to False.
                    cs = lista(0)
                End If
            Else
                cs = lista(0)
            End If
            calnoriaEntities.bdga = New Datos.BBDD()
            calnoriaEntities.bdga.Usuario = cs.Usuario
            calnoriaEntities.bdga.Password = cs.Contraseña
            calnoriaEntities.bdga.DataBase = cs.Database
            calnoriaEntities.bdga.Tipo = tsl5.Enumeraciones.TipoBD.MySql
            ' Unlike the by-name overload, on this machine every entry is sent to localhost, not
            ' only the production one.
            If Environment.MachineName.ToUpper = "SERVIDOR-ES" Then
                calnoriaEntities.bdga.Servidor = "localhost"
            Else
                ' ServidorRemoto is the fallback if the lookup below fails, and stays for a
                ' localhost entry.
                calnoriaEntities.bdga.Servidor = cs.ServidorRemoto
                Try
                    If cs.ServidorRemoto <> "localhost" Then
                        Dim ipAddress As String = Net.Dns.GetHostEntry("dbhost.example").AddressList(0).ToString
                        calnoriaEntities.bdga.Servidor = ipAddress
                    End If
                Catch
                End Try
            End If
            ' As in the by-name overload, the port is taken from PuertoLocal.
            calnoriaEntities.bdga.Puerto = cs.PuertoLocal
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new list on every call, so callers may change it freely. Order matters, because
    ''' index 0 is the default used by EstableceCBD(Boolean). After the production and development
    ''' entries come seven weekday entries on ports 30001 to 30007 and twelve month entries on ports
    ''' 30101 to 30112. These share the production servers, user and database and differ only by
    ''' name and port.
    ''' </summary>
    Public Shared Function ListaConexiones() As List(Of Conexion)
        Dim lista As New List(Of Conexion)
        ' PuertoRemoto is written as text in this entry and the next, and is converted implicitly
        ' to the Integer property.
        lista.Add(New Conexion With {
                  .Nombre = "Producción",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 13306,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = "13306",
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        ' Both server fields of the development entry are localhost, so neither EstableceCBD
        ' overload performs a DNS lookup for it.
        lista.Add(New Conexion With {
                  .Nombre = "Desarrollo",
                  .ServidorLocal = "localhost",
                  .PuertoLocal = 22220,
                  .ServidorRemoto = "localhost",
                  .PuertoRemoto = "22220",
                  .Usuario = "root",
                  .Contraseña = "<DEV_PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "lunes",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30001,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30001,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "martes",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30002,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30002,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "miercoles",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30003,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30003,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "jueves",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30004,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30004,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "viernes",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30005,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30005,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "sabado",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30006,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30006,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "domingo",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30007,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30007,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "enero",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30101,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30101,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "febrero",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30102,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30102,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "marzo",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30103,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30103,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "abril",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30104,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30104,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "mayo",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30105,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30105,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "junio",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30106,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30106,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "julio",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30107,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30107,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "agosto",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30108,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30108,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "septiembre",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30109,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30109,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "octubre",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30110,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30110,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "noviembre",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30111,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30111,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        lista.Add(New Conexion With {
                  .Nombre = "diciembre",
                  .ServidorLocal = "192.168.1.99",
                  .PuertoLocal = 30112,
                  .ServidorRemoto = "www.remote-server.example",
                  .PuertoRemoto = 30112,
                  .Usuario = "calnoria",
                  .Contraseña = "<PASSWORD>",
                  .Database = "calnoria"
                  })
        Return lista
    End Function

    ''' <summary>
    ''' Returns the first of three candidate paths that exists, tried in order: a fixed developer
    ''' path, ServicioConfig.xml under RutaConfiguracion, and the same name under the common
    ''' application data folder. The last candidate is returned without being checked, so callers
    ''' must handle a missing file. For example, with RutaConfiguracion = "D:\Svc" and no developer
    ''' file present, "D:\Svc\ServicioConfig.xml" is returned if it exists.
    ''' </summary>
    Public Shared Function ObtieneFicheroConfiguracion(RutaConfiguracion As String) As String

        Dim Fichero As String = "C:\jalberen.tfs\DatosDeProgramas\Clientes\garlavan\Servidor\ServicioConfig.xml"
        If Not IO.File.Exists(Fichero) Then
            Fichero = RutaConfiguracion & "\ServicioConfig.xml"
            If Not IO.File.Exists(Fichero) Then
                Fichero = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\garlavan\Servidor\ServicioConfig.xml"
            End If
        End If
        Return Fichero
    End Function

    ''' <summary>
    ''' Uses bd when one is given, leaving the shared settings untouched. Otherwise it falls back to
    ''' calnoriaEntities.bdga, filling it first through EstableceCBD if it is still empty.
    ''' </summary>
    Public Shared Function NuevaConexion(bd As Datos.BBDD, Optional EventoGuardandoCambios As Boolean = False, Optional FuerzaSeleccion As Boolean = False) As calnoriaEntities
        Try
            If bd Is Nothing AndAlso calnoriaEntities.bdga Is Nothing Then
                ' Where the fixed local folder exists, the dialog is always forced; elsewhere the
                ' caller's FuerzaSeleccion decides. So on a machine without that folder and with
                ' the default False, the first (production) entry is used.
                EstableceCBD(If(IO.Directory.Exists("c:\jalberen.tfs"), True, FuerzaSeleccion))
            End If
            If bd Is Nothing Then bd = calnoriaEntities.bdga
            Dim Dbc As calnoriaEntities = New calnoriaEntities(tsl5.bbdd.ObtieneEntityConnectionStringMysql(bd.Servidor, bd.DataBase, CStr(bd.Puerto), bd.Usuario, bd.Password, "telviRio", False, False, "", "", 180UI))
            Dbc.Connection.Open()
            Return Dbc
        Catch ex As Exception
            ' The message names the server, database and port together with the original error, so
            ' a failed connection can be traced to the settings that were used.
            Throw New Exception("No se puede conectar a " & bd.Servidor & " db: " & bd.DataBase & " Puerto: " & bd.Puerto.ToString & " Error: " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' When a connection reports the Broken state, it is reopened in place. sender must be an
    ''' EntityConnection, or the conversion throws.
    ''' </summary>
    Private Shared Sub ConexionCambiada(sender As Object, e As System.Data.StateChangeEventArgs)
        If e.CurrentState = ConnectionState.Broken Then
            Dim cn As EntityConnection = sender
            cn.Open()
        End If
    End Sub

End Class
''' <summary>
''' Plain data holder for one named connection entry; EstableceCBD copies its credentials, database,
''' one of its server names and PuertoLocal into the shared settings.
''' </summary>
Public Class Conexion
    Public Property Nombre As String
    Public Property ServidorLocal As String
    Public Property ServidorRemoto As String
    Public Property PuertoLocal As Integer
    Public Property PuertoRemoto As Integer
    Public Property Database As String

    Public Property Usuario As String

    Public Property Contraseña As String
End Class

''' <summary>
''' The explicit values 0 and 1 stay fixed if the members are reordered.
''' </summary>
Public Enum TipoConvocatoriaEnum
    GESE_E_ISE = 0
    STARS = 1
End Enum
