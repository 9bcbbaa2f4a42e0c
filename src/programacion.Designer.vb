Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="programacion"),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class programacion
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new programacion object.
    '''</summary>
    '''<param name="idProgramacion">Initial value of the idProgramacion property.</param>
    Public Shared Function Createprogramacion(ByVal idProgramacion As Integer) As programacion
        Dim programacion As New programacion()
        programacion.idProgramacion = idProgramacion
        Return programacion
    End Function

    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idProgramacion() As Integer
        Get
            Return Me._idProgramacion
        End Get
        Set
            If (Me._idProgramacion <> value) Then
                Me.ReportPropertyChanging("idProgramacion")
                Me._idProgramacion = StructuralObject.SetValidValue(value, "idProgramacion")
                Me.ReportPropertyChanged("idProgramacion")
            End If
        End Set
    End Property
    Private _idProgramacion As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Fichero() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set
            Me.ReportPropertyChanging("Fichero")
            Me._Fichero = StructuralObject.SetValidValue(value, true, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero() As Byte
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idClase() As Nullable(Of Integer)
        Get
            Return Me._idClase
        End Get
        Set
            Me.ReportPropertyChanging("idClase")
            Me._idClase = StructuralObject.SetValidValue(value, "idClase")
            Me.ReportPropertyChanged("idClase")
        End Set
    End Property
    Private _idClase As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set
            Me.ReportPropertyChanging("NombreFichero")
            Me._NombreFichero = StructuralObject.SetValidValue(value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String

    #End Region

    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "programacion_clase", "clases")>  _
    Public Property clases() As clases
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.programacion_clase", "clases").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.programacion_clase", "clases").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.programacion_clase", "clases")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.programacion_clase", "clases", value)
            End If
        End Set
    End Property

    #End Region

End Class
