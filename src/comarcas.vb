' Maps the calnoriaModel entity comarcas onto an Entity Framework EntityObject keyed by
' CodigoComarca. It has a required CodigoProvincia, an optional Nombre, and one reference to
' provincias over the comarca_provincia association. The factory fills both required strings,
' every setter wraps the write in change notifications, and the provincias navigation is kept by
' the RelationshipManager rather than in a field.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="comarcas")>  _
Public Class comarcas
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new comarcas object.
    '''</summary>
    '''<param name="codigoComarca">Initial value of the CodigoComarca property.</param>
    '''<param name="codigoProvincia">Initial value of the CodigoProvincia property.</param>
    Public Shared Function Createcomarcas(codigoComarca As String, codigoProvincia As String) As comarcas
        ' Both required strings pass through their setters, so the null rules apply at creation:
        ' Createcomarcas("A1", Nothing) stores the key and then throws a ConstraintException from
        ' the CodigoProvincia setter.
        Dim comarcas As New comarcas()
        comarcas.CodigoComarca = codigoComarca
        comarcas.CodigoProvincia = codigoProvincia
        Return comarcas
    End Function

    #End Region
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CodigoComarca As String
        Get
            Return Me._CodigoComarca
        End Get
        Set
            ' Only the key setter compares first, so reassigning the key it already holds raises
            ' no notification.
            If (Me._CodigoComarca <> Value) Then
                Me.ReportPropertyChanging("CodigoComarca")
                Me._CodigoComarca = StructuralObject.SetValidValue(value, false, "CodigoComarca")
                Me.ReportPropertyChanged("CodigoComarca")
            End If
        End Set
    End Property
    Private _CodigoComarca As String
    
    ''' <summary>
    ''' Required but not part of the key; IsNullable:=false here and false in SetValidValue both
    ''' reject Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CodigoProvincia As String
        Get
            Return Me._CodigoProvincia
        End Get
        Set
            ' With no comparison guard, every assignment is reported as a change, even one that
            ' repeats the current value.
            Me.ReportPropertyChanging("CodigoProvincia")
            Me._CodigoProvincia = StructuralObject.SetValidValue(value, false, "CodigoProvincia")
            Me.ReportPropertyChanged("CodigoProvincia")
        End Set
    End Property
    Private _CodigoProvincia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Nombre As String
        Get
            Return Me._Nombre
        End Get
        Set
            Me.ReportPropertyChanging("Nombre")
            ' True lets Nothing through, so the name may stay unset.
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
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "comarca_provincia", "provincias")>  _
    Public Property provincias As provincias
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("calnoriaModel.comarca_provincia", "provincias").Value
        End Get
        Set
            ' Assigning Nothing removes the relationship. CodigoProvincia above is a separate
            ' value that this setter leaves unchanged.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("calnoriaModel.comarca_provincia", "provincias").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property provinciasReference As EntityReference(Of provincias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("calnoriaModel.comarca_provincia", "provincias")
        End Get
        Set
            ' Nothing is ignored, so a deserializer that supplies no reference leaves any existing
            ' one in place.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of provincias)("calnoriaModel.comarca_provincia", "provincias", value)
            End If
        End Set
    End Property

    #End Region

End Class
