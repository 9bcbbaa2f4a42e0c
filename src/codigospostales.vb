' Maps the calnoriaModel entity codigospostales onto an Entity Framework EntityObject keyed by the
' string CodigoPostal. It holds an optional CodigoMunicipio and a single reference to municipios
' through the association named CodigoMunicipio. Setters report changes to the change tracker, and
' the navigation is read and written through the RelationshipManager.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="codigospostales")>  _
Public Class codigospostales
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new codigospostales object.
    '''</summary>
    '''<param name="codigoPostal">Initial value of the CodigoPostal property.</param>
    Public Shared Function Createcodigospostales(codigoPostal As String) As codigospostales
        ' Only the key is set, so CodigoMunicipio and the municipios reference stay unset.
        Dim codigospostales As New codigospostales()
        codigospostales.CodigoPostal = codigoPostal
        Return codigospostales
    End Function

    #End Region
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CodigoPostal As String
        Get
            Return Me._CodigoPostal
        End Get
        Set
            ' This is VB string comparison, in which Nothing and an empty string compare equal.
            ' Assigning either one to a key that is still Nothing therefore skips the assignment,
            ' the validation and the notifications.
            If (Me._CodigoPostal <> Value) Then
                Me.ReportPropertyChanging("CodigoPostal")
                ' False forbids Nothing: changing a set key such as "A1" to Nothing makes
                ' SetValidValue throw a ConstraintException instead of storing it.
                Me._CodigoPostal = StructuralObject.SetValidValue(value, false, "CodigoPostal")
                Me.ReportPropertyChanged("CodigoPostal")
            End If
        End Set
    End Property
    Private _CodigoPostal As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoMunicipio As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            Me.ReportPropertyChanging("CodigoMunicipio")
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, true, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As String

    #End Region
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "CodigoMunicipio", "municipios")>  _
    Public Property municipios As municipios
        Get
            ' The association is named CodigoMunicipio, like the scalar property above, but the
            ' scalar setter does not update this reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.CodigoMunicipio", "municipios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.CodigoMunicipio", "municipios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property municipiosReference As EntityReference(Of municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.CodigoMunicipio", "municipios")
        End Get
        Set
            ' Nothing is ignored, so an existing reference is never cleared through this setter.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of municipios)("calnoriaModel.CodigoMunicipio", "municipios", value)
            End If
        End Set
    End Property

    #End Region

End Class
