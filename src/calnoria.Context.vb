' Exposes a database-first Entity Framework context whose model comes from mapping metadata, not
' from classes or conventions. The constructor binds it to a configured connection string. The
' DbSet properties are the entry points for querying and changing each entity type. Add, remove
' and edit operations are tracked by one context instance and written together when SaveChanges is
' called on it. Partial so other code can extend the class.
Option Strict Off
Option Explicit On

Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure

Partial Public Class calnoriaEntities
    Inherits DbContext

    Public Sub New()
        ' The "name=" prefix makes EF look the value up only as a connection string in the
        ' application configuration, so a missing entry fails at construction instead of being
        ' read as a database name.
        MyBase.New("name=calnoriaEntities")
    End Sub

    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' EF calls this only when building a Code First model, so throwing forces the mapping
        ' metadata named in the connection string to be used.
        Throw New UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' DbContext fills these settable DbSet properties itself on construction, so none needs manual
    ''' initialization.
    ''' </summary>
    Public Property acciones() As DbSet(Of acciones)
    Public Property actividadesclasesrefuerzo_obsoleto() As DbSet(Of actividadesclasesrefuerzo_obsoleto)
    Public Property actividadessesiones_obsoleto() As DbSet(Of actividadessesiones_obsoleto)
    Public Property actividadesvinculadascategorias_obsoleto() As DbSet(Of actividadesvinculadascategorias_obsoleto)
    Public Property actuacion() As DbSet(Of actuacion)
    Public Property alertas() As DbSet(Of alertas)
    Public Property archivos() As DbSet(Of archivos)
    Public Property audit_archivos() As DbSet(Of audit_archivos)
    Public Property categoriaactividades_obsoleto() As DbSet(Of categoriaactividades_obsoleto)
    Public Property categoriasactividades() As DbSet(Of categoriasactividades)
    Public Property clases() As DbSet(Of clases)
    Public Property clasesrefuerzo() As DbSet(Of clasesrefuerzo)
    Public Property comentarios() As DbSet(Of comentarios)
    Public Property configuracion() As DbSet(Of configuracion)
    Public Property enumeraciones() As DbSet(Of enumeraciones)
    Public Property grupos() As DbSet(Of grupos)
    Public Property grupos_obsoleto() As DbSet(Of grupos_obsoleto)
    Public Property gruposalumnos() As DbSet(Of gruposalumnos)
    Public Property gruposprofesores() As DbSet(Of gruposprofesores)
    Public Property parametros() As DbSet(Of parametros)
    Public Property perfilesprofesores() As DbSet(Of perfilesprofesores)
    Public Property plataformas() As DbSet(Of plataformas)
    Public Property plataformasprofesor() As DbSet(Of plataformasprofesor)
    Public Property profesores() As DbSet(Of profesores)
    Public Property sesionesclases_obsoleto() As DbSet(Of sesionesclases_obsoleto)
    Public Property tests() As DbSet(Of tests)
    Public Property tiposespecialesalumnos() As DbSet(Of tiposespecialesalumnos)
    Public Property tipotareas_obsoleto() As DbSet(Of tipotareas_obsoleto)
    Public Property timers() As DbSet(Of timers)
    Public Property tokens() As DbSet(Of tokens)
    Public Property usuarios() As DbSet(Of usuarios)
    ''' <summary>
    ''' Each set's type must be present in the mapping metadata, or the model fails to initialize on
    ''' first use.
    ''' </summary>
    Public Property agendagruposalumnos() As DbSet(Of agendagruposalumnos)
    Public Property actividadescategorias() As DbSet(Of actividadescategorias)
    Public Property formatosactividades() As DbSet(Of formatosactividades)

End Class
