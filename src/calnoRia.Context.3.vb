Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class calnoriaEntities
    Inherits DbContext

    Public Sub New()
        ' The "name=" form requires a calnoriaEntities entry in the configuration file; without
        ' it, construction fails.
        MyBase.New("name=calnoriaEntities")
    End Sub

    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' The model comes from the mapping files, so Code First model building must never run
        ' here.
        Throw New UnintentionalCodeFirstException()
    End Sub

    Public Overloads Function SaveChanges() As Integer
        Return MyBase.SaveChanges()
    End Function
End Class
