Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="provincias"),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class provincias
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new provincias object.
    '''</summary>
    '''<param name="codigoProvincia">Initial value of the CodigoProvincia property.</param>
    Public Shared Function Createprovincias(ByVal codigoProvincia As String) As provincias
        Dim provincias As New provincias()
        provincias.CodigoProvincia = codigoProvincia
        Return provincias
    End Function

    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property CodigoProvincia() As String
        Get
            Return Me._CodigoProvincia
        End Get
        Set
            If (Me._CodigoProvincia <> value) Then
                Me.ReportPropertyChanging("CodigoProvincia")
                Me._CodigoProvincia = StructuralObject.SetValidValue(value, false, "CodigoProvincia")
                Me.ReportPropertyChanged("CodigoProvincia")
            End If
        End Set
    End Property
    Private _CodigoProvincia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set
            Me.ReportPropertyChanging("Nombre")
            Me._Nombre = StructuralObject.SetValidValue(value, true, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String

    #End Region

    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "comarca_provincia", "comarcas")>  _
    Public Property comarcas() As EntityCollection(Of comarcas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of comarcas)("calnoriaModel.comarca_provincia", "comarcas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of comarcas)("calnoriaModel.comarca_provincia", "comarcas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "municipios_provincias", "municipios")>  _
    Public Property municipios() As EntityCollection(Of municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of municipios)("calnoriaModel.municipios_provincias", "municipios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of municipios)("calnoriaModel.municipios_provincias", "municipios", value)
            End If
        End Set
    End Property

    #End Region

End Class
