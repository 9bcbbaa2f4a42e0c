' Maps one municipios row, keyed by a string code, for the Entity Framework ObjectContext change
' tracker. Scalar setters store into private fields between ReportPropertyChanging and
' ReportPropertyChanged, and only the key setter skips unchanged values. Navigation properties
' hold no state here: each asks the RelationshipManager for the collection or reference registered
' under its association name. Several entity types point at a municipio through collections, while
' provincias is the single entity this one points to.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="municipios")>
<DataContractAttribute(IsReference:=True)>
Public Class municipios
    Inherits EntityObject

    ''' <summary>
    ''' Every column is a string; only _CodigoMunicipio is required, because it is the entity key.
    ''' </summary>
    Private _CodigoMunicipio As String
    Private _CodigoComarca As String
    Private _CodigoProvincia As String
    Private _Nombre As String
    Private _DC As String

    ''' <summary>
    ''' Sets only the key. Passing Nothing or an empty string leaves CodigoMunicipio at Nothing,
    ''' because the key setter's guard treats both as equal to the unset field, so SetValidValue
    ''' never sees them.
    ''' </summary>
    Public Shared Function Createmunicipios(codigoMunicipio As String) As municipios
        Dim entidad As municipios = New municipios()
        entidad.CodigoMunicipio = codigoMunicipio
        Return entidad
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(value As String)
            ' VB string <> treats Nothing and an empty string as equal, so the guard skips both
            ' while the field is still unset; any other new code is reported and then validated.
            If _CodigoMunicipio <> value Then
                ReportPropertyChanging("CodigoMunicipio")
                ' False makes SetValidValue throw on Nothing, which can only happen when replacing
                ' an existing non-empty code with Nothing; the field then keeps its old code,
                ' although ReportPropertyChanging has already run.
                _CodigoMunicipio = StructuralObject.SetValidValue(value, False, "CodigoMunicipio")
                ReportPropertyChanged("CodigoMunicipio")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoComarca() As String
        Get
            Return _CodigoComarca
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoComarca")
            ' True lets CodigoComarca be cleared to Nothing; with no equality guard, every
            ' assignment is reported even when the value is unchanged.
            _CodigoComarca = StructuralObject.SetValidValue(value, True, "CodigoComarca")
            ReportPropertyChanged("CodigoComarca")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoProvincia() As String
        Get
            Return _CodigoProvincia
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoProvincia")
            _CodigoProvincia = StructuralObject.SetValidValue(value, True, "CodigoProvincia")
            ReportPropertyChanged("CodigoProvincia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("Nombre")
            ' Nombre follows the same nullable, always-reported rule as the other non-key strings.
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DC() As String
        Get
            Return _DC
        End Get
        Set(value As String)
            ReportPropertyChanging("DC")
            _DC = StructuralObject.SetValidValue(value, True, "DC")
            ReportPropertyChanged("DC")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_municipios", "alumnos")>
    Public Property alumnos() As EntityCollection(Of alumnos)
        Get
            ' The RelationshipManager owns the collection for this association and returns it, so
            ' there is no backing field; the collection can be empty until its rows are loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnos)("calnoriaModel.alumnos_municipios", "alumnos")
        End Get
        Set(value As EntityCollection(Of alumnos))
            ' Nothing is ignored; a non-null collection is bound to this entity through
            ' InitializeRelatedCollection, which is how a serializer hands back a rebuilt
            ' collection.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnos)("calnoriaModel.alumnos_municipios", "alumnos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_municipiosfacturacion", "alumnos")>
    Public Property alumnos1() As EntityCollection(Of alumnos)
        Get
            ' Same entity type as alumnos but a separate association,
            ' alumnos_municipiosfacturacion, so the two collections are filled independently and
            ' one alumnos row can appear in either, both or neither.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnos)("calnoriaModel.alumnos_municipiosfacturacion", "alumnos")
        End Get
        Set(value As EntityCollection(Of alumnos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnos)("calnoriaModel.alumnos_municipiosfacturacion", "alumnos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_municipios", "alumnoslistaespera")>
    Public Property alumnoslistaespera() As EntityCollection(Of alumnoslistaespera)
        Get
            ' Rows of alumnoslistaespera linked here through their own association; they are not
            ' part of the alumnos collections above.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_municipios", "alumnoslistaespera")
        End Get
        Set(value As EntityCollection(Of alumnoslistaespera))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_municipios", "alumnoslistaespera", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clientes_municipios", "clientes")>
    Public Property clientes() As EntityCollection(Of clientes)
        Get
            ' clientes that reference this municipio; the collection is resolved by association
            ' name on every read.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clientes)("calnoriaModel.clientes_municipios", "clientes")
        End Get
        Set(value As EntityCollection(Of clientes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clientes)("calnoriaModel.clientes_municipios", "clientes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "CodigoMunicipio", "codigospostales")>
    Public Property codigospostales() As EntityCollection(Of codigospostales)
        Get
            ' This association is named CodigoMunicipio rather than following the entity_entity
            ' pattern of the others; the string must match the model's association name exactly,
            ' not the property name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of codigospostales)("calnoriaModel.CodigoMunicipio", "codigospostales")
        End Get
        Set(value As EntityCollection(Of codigospostales))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of codigospostales)("calnoriaModel.CodigoMunicipio", "codigospostales", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "municipios_provincias", "provincias")>
    Public Property provincias() As provincias
        Get
            ' The one outward link: returns the related provincias or Nothing when it is not
            ' loaded; assigning Nothing removes the link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("calnoriaModel.municipios_provincias", "provincias").Value
        End Get
        Set(value As provincias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("calnoriaModel.municipios_provincias", "provincias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property provinciasReference() As EntityReference(Of provincias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("calnoriaModel.municipios_provincias", "provincias")
        End Get
        Set(value As EntityReference(Of provincias))
            ' Nothing is skipped; a real EntityReference is initialized for the
            ' municipios_provincias association, as in the other Reference setters.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of provincias)("calnoriaModel.municipios_provincias", "provincias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "profesores_municipios", "profesores")>
    Public Property profesores() As EntityCollection(Of profesores)
        Get
            ' profesores linked to this municipio; an empty collection is returned rather than
            ' Nothing when none are loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of profesores)("calnoriaModel.profesores_municipios", "profesores")
        End Get
        Set(value As EntityCollection(Of profesores))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of profesores)("calnoriaModel.profesores_municipios", "profesores", value)
            End If
        End Set
    End Property
End Class
