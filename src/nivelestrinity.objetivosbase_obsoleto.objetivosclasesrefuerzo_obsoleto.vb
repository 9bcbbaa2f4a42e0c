' Defines three Entity Framework entity types of calnoriaModel, all derived from EntityObject:
' nivelestrinity, objetivosbase_obsoleto and objetivosclasesrefuerzo_obsoleto. Scalar values live
' in private backing fields. Each setter brackets its write between ReportPropertyChanging and
' ReportPropertyChanged, so the change tracker and property-changed listeners see it, and
' StructuralObject.SetValidValue checks nullability in between. Navigation properties keep no
' fields of their own. They fetch their EntityCollection or EntityReference from the
' RelationshipManager by association name and role, so those strings must match the
' EdmRelationshipNavigationPropertyAttribute and the model. Each class has a shared Create factory
' that fills the key and every non-nullable scalar.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="nivelestrinity"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class nivelestrinity
    Inherits EntityObject
    '''<summary>
    ''' Create a new nivelestrinity object.
    '''</summary>
    '''<param name="idNivel">Initial value of the idNivel property.</param>
    '''<param name="precioTrinity">Initial value of the PrecioTrinity property.</param>
    '''<param name="precioVenta">Initial value of the PrecioVenta property.</param>
    '''<param name="precioTrinitySpeaking">Initial value of the PrecioTrinitySpeaking property.</param>
    '''<param name="precioTrinityReading">Initial value of the PrecioTrinityReading property.</param>
    '''<param name="precioVentaSpeaking">Initial value of the PrecioVentaSpeaking property.</param>
    '''<param name="precioVentaReading">Initial value of the PrecioVentaReading property.</param>
    '''<param name="precioTrinityConjunto">Initial value of the PrecioTrinityConjunto property.</param>
    '''<param name="precioVentaConjunto">Initial value of the PrecioVentaConjunto property.</param>
    Public Shared Function Createnivelestrinity(ByVal idNivel As Integer, ByVal precioTrinity As Double, ByVal precioVenta As Double, ByVal precioTrinitySpeaking As Double, ByVal precioTrinityReading As Double, ByVal precioVentaSpeaking As Double, ByVal precioVentaReading As Double, ByVal precioTrinityConjunto As Double, ByVal precioVentaConjunto As Double) As nivelestrinity
        ' Builds a detached instance and assigns the key and all eight Double prices through their
        ' property setters, so each assignment raises the same notifications as a later edit.
        ' Descripcion is not a parameter because the model marks it nullable, so it is left as
        ' Nothing. For example, Createnivelestrinity(3, 10, 12, ...) yields idNivel = 3,
        ' PrecioTrinity = 10.0 and PrecioVenta = 12.0.
        Dim nivelestrinity As New nivelestrinity()
        ' The key is set while the object is still detached, where a change is accepted freely;
        ' once a context tracks the entity as unchanged or modified, the framework rejects key
        ' edits.
        nivelestrinity.idNivel = idNivel
        nivelestrinity.PrecioTrinity = precioTrinity
        nivelestrinity.PrecioVenta = precioVenta
        nivelestrinity.PrecioTrinitySpeaking = precioTrinitySpeaking
        nivelestrinity.PrecioTrinityReading = precioTrinityReading
        nivelestrinity.PrecioVentaSpeaking = precioVentaSpeaking
        nivelestrinity.PrecioVentaReading = precioVentaReading
        nivelestrinity.PrecioTrinityConjunto = precioTrinityConjunto
        nivelestrinity.PrecioVentaConjunto = precioVentaConjunto
        ' The returned object belongs to no context; a caller must add it to one before it can be
        ' saved.
        Return nivelestrinity
    End Function
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idNivel() As Integer
        Get
            Return Me._idNivel
        End Get
        Set(ByVal value As Integer)
            ' The guard skips both reports when the new key equals the current one. For example,
            ' assigning idNivel = 5 to an entity already holding 5 leaves the tracked state
            ' untouched instead of reporting a key change.
            If Me._idNivel <> value Then
                Me.ReportPropertyChanging("idNivel")
                ' For a non-nullable Integer, SetValidValue has nothing to reject and returns the
                ' value as given. It sits between the two reports, so the field changes only after
                ' observers have been told a change is coming.
                Me._idNivel = StructuralObject.SetValidValue(value, "idNivel")
                Me.ReportPropertyChanged("idNivel")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key; it holds 0 until the factory or a caller assigns it.
    ''' </summary>
    Private _idNivel As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            ' Unlike the key setter, this one has no equality check. Every assignment, even of
            ' identical text, raises both notifications and counts as a change of Descripcion for
            ' a tracking context.
            Me.ReportPropertyChanging("Descripcion")
            ' The True argument allows Nothing, matching IsNullable:=true on the attribute; with
            ' False, a Nothing value would raise a ConstraintException instead of being stored.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing, which the nullable mapping accepts.
    ''' </summary>
    Private _Descripcion As String
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PrecioTrinity() As Double
        Get
            Return Me._PrecioTrinity
        End Get
        Set(ByVal value As Double)
            ' Price setters follow the same pattern of notify, validate, store and notify, with no
            ' equality test, so writing 0.0 over 0.0 still reports a change.
            Me.ReportPropertyChanging("PrecioTrinity")
            ' The Double overload has no null case, so any Double, including 0 or a negative
            ' value, is stored exactly as given.
            Me._PrecioTrinity = StructuralObject.SetValidValue(value, "PrecioTrinity")
            Me.ReportPropertyChanged("PrecioTrinity")
        End Set
    End Property
    ''' <summary>
    ''' Non-nullable per the attribute, so it holds 0.0 unless the factory or a caller sets it.
    ''' </summary>
    Private _PrecioTrinity As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PrecioVenta() As Double
        Get
            Return Me._PrecioVenta
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioVenta")
            ' The name string passed to SetValidValue and to both reports must stay equal to the
            ' property name, because the tracker finds the member by that text.
            Me._PrecioVenta = StructuralObject.SetValidValue(value, "PrecioVenta")
            Me.ReportPropertyChanged("PrecioVenta")
        End Set
    End Property
    Private _PrecioVenta As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PrecioTrinitySpeaking() As Double
        Get
            Return Me._PrecioTrinitySpeaking
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioTrinitySpeaking")
            ' The Speaking and Reading prices are independent fields; no setter in this class
            ' recalculates any other price when one changes.
            Me._PrecioTrinitySpeaking = StructuralObject.SetValidValue(value, "PrecioTrinitySpeaking")
            Me.ReportPropertyChanged("PrecioTrinitySpeaking")
        End Set
    End Property
    Private _PrecioTrinitySpeaking As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PrecioTrinityReading() As Double
        Get
            Return Me._PrecioTrinityReading
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioTrinityReading")
            ' Same pass-through validation as the other Double prices.
            Me._PrecioTrinityReading = StructuralObject.SetValidValue(value, "PrecioTrinityReading")
            Me.ReportPropertyChanged("PrecioTrinityReading")
        End Set
    End Property
    Private _PrecioTrinityReading As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PrecioVentaSpeaking() As Double
        Get
            Return Me._PrecioVentaSpeaking
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioVentaSpeaking")
            ' Stored as given; nothing here ties a Venta price to the matching Trinity price.
            Me._PrecioVentaSpeaking = StructuralObject.SetValidValue(value, "PrecioVentaSpeaking")
            Me.ReportPropertyChanged("PrecioVentaSpeaking")
        End Set
    End Property
    Private _PrecioVentaSpeaking As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PrecioVentaReading() As Double
        Get
            Return Me._PrecioVentaReading
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioVentaReading")
            ' Same notify, validate, store and notify sequence as PrecioVentaSpeaking.
            Me._PrecioVentaReading = StructuralObject.SetValidValue(value, "PrecioVentaReading")
            Me.ReportPropertyChanged("PrecioVentaReading")
        End Set
    End Property
    Private _PrecioVentaReading As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PrecioTrinityConjunto() As Double
        Get
            Return Me._PrecioTrinityConjunto
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioTrinityConjunto")
            ' Stored as given, not computed from the Speaking and Reading values. For example,
            ' Speaking 40 and Reading 30 leave Conjunto at whatever was last assigned, not 70.
            Me._PrecioTrinityConjunto = StructuralObject.SetValidValue(value, "PrecioTrinityConjunto")
            Me.ReportPropertyChanged("PrecioTrinityConjunto")
        End Set
    End Property
    Private _PrecioTrinityConjunto As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PrecioVentaConjunto() As Double
        Get
            Return Me._PrecioVentaConjunto
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioVentaConjunto")
            ' Last scalar of the type; like every other price, the factory requires it.
            Me._PrecioVentaConjunto = StructuralObject.SetValidValue(value, "PrecioVentaConjunto")
            Me.ReportPropertyChanged("PrecioVentaConjunto")
        End Set
    End Property
    Private _PrecioVentaConjunto As Double
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosdegrupos_nivelestrinity", "alumnosdegrupos")>  _
    Public Property alumnosdegrupos() As EntityCollection(Of alumnosdegrupos)
        Get
            ' Each read asks the RelationshipManager for the collection by qualified association
            ' name and target role. The same two strings appear in the attribute and must stay
            ' identical to it and to the model, or the lookup fails at run time. Whether the
            ' collection holds loaded rows depends on the context, not on this getter.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosdegrupos)("calnoriaModel.alumnosdegrupos_nivelestrinity", "alumnosdegrupos")
        End Get
        Set(ByVal value As EntityCollection(Of alumnosdegrupos))
            ' DataMember deserialization can assign through this setter. A Nothing value is
            ' ignored and the existing collection stays; otherwise InitializeRelatedCollection
            ' adopts the given collection as this end of the relationship.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosdegrupos)("calnoriaModel.alumnosdegrupos_nivelestrinity", "alumnosdegrupos", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_nivelestrinity", "alumnoslistaespera")>  _
    Public Property alumnoslistaespera() As EntityCollection(Of alumnoslistaespera)
        Get
            ' XmlIgnore and SoapIgnore keep XML and SOAP serialization from walking into related
            ' entities, while DataMember still lets DataContractSerializer include them.
            ' IsReference:=true on the class writes each entity once and refers back to it, so
            ' cycles between related entities do not recurse.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_nivelestrinity", "alumnoslistaespera")
        End Get
        Set(ByVal value As EntityCollection(Of alumnoslistaespera))
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_nivelestrinity", "alumnoslistaespera", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clases_niveltrinity", "clases")>  _
    Public Property clases() As EntityCollection(Of clases)
        Get
            ' This association name ends in "niveltrinity" rather than following the pattern of
            ' the others. The string is used as it stands; changing it here alone would break the
            ' lookup.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_niveltrinity", "clases")
        End Get
        Set(ByVal value As EntityCollection(Of clases))
            ' Nothing is skipped here as in the other collection setters, so a serializer that
            ' sends no collection leaves the current one in place.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_niveltrinity", "clases", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_nivelestrinity", "matriculas")>  _
    Public Property matriculas() As EntityCollection(Of matriculas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_nivelestrinity", "matriculas")
        End Get
        Set(ByVal value As EntityCollection(Of matriculas))
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_nivelestrinity", "matriculas", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "programacionnivel_nivel", "temario_obsoleto")>  _
    Public Property temario_obsoleto() As EntityCollection(Of temario_obsoleto)
        Get
            ' The association is "programacionnivel_nivel" while the role and property are
            ' "temario_obsoleto"; the property name follows the role, not the association.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of temario_obsoleto)("calnoriaModel.programacionnivel_nivel", "temario_obsoleto")
        End Get
        Set(ByVal value As EntityCollection(Of temario_obsoleto))
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of temario_obsoleto)("calnoriaModel.programacionnivel_nivel", "temario_obsoleto", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "sesionesbase_niveltrinity", "sesionesbase_obsoleto")>  _
    Public Property sesionesbase_obsoleto() As EntityCollection(Of sesionesbase_obsoleto)
        Get
            ' Another association whose name differs from its role ("sesionesbase_niveltrinity"
            ' for role "sesionesbase_obsoleto"); both strings must be kept exactly.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of sesionesbase_obsoleto)("calnoriaModel.sesionesbase_niveltrinity", "sesionesbase_obsoleto")
        End Get
        Set(ByVal value As EntityCollection(Of sesionesbase_obsoleto))
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of sesionesbase_obsoleto)("calnoriaModel.sesionesbase_niveltrinity", "sesionesbase_obsoleto", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "temariosbase_nivelestrinity", "temariosbase_obsoleto")>  _
    Public Property temariosbase_obsoleto() As EntityCollection(Of temariosbase_obsoleto)
        Get
            ' Same collection lookup, under the "temariosbase_nivelestrinity" association.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of temariosbase_obsoleto)("calnoriaModel.temariosbase_nivelestrinity", "temariosbase_obsoleto")
        End Get
        Set(ByVal value As EntityCollection(Of temariosbase_obsoleto))
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of temariosbase_obsoleto)("calnoriaModel.temariosbase_nivelestrinity", "temariosbase_obsoleto", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "unidades_nivelestrinity", "unidades")>  _
    Public Property unidades() As EntityCollection(Of unidades)
        Get
            ' Last navigation collection of the type; it follows the same lookup pattern as the
            ' others.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of unidades)("calnoriaModel.unidades_nivelestrinity", "unidades")
        End Get
        Set(ByVal value As EntityCollection(Of unidades))
            ' Same Nothing guard before InitializeRelatedCollection as the other collection
            ' setters.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of unidades)("calnoriaModel.unidades_nivelestrinity", "unidades", value)
            End If
        End Set
    End Property

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="objetivosbase_obsoleto"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class objetivosbase_obsoleto
    Inherits EntityObject
    '''<summary>
    ''' Create a new objetivosbase_obsoleto object.
    '''</summary>
    '''<param name="idObjetivoBase">Initial value of the idObjetivoBase property.</param>
    Public Shared Function Createobjetivosbase_obsoleto(ByVal idObjetivoBase As Integer) As objetivosbase_obsoleto
        ' Only the key is required for this type; idSesionBase and Descripcion are nullable and
        ' stay Nothing.
        Dim objetivosbase_obsoleto As New objetivosbase_obsoleto()
        objetivosbase_obsoleto.idObjetivoBase = idObjetivoBase
        Return objetivosbase_obsoleto
    End Function
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idObjetivoBase() As Integer
        Get
            Return Me._idObjetivoBase
        End Get
        Set(ByVal value As Integer)
            ' Same equality guard as idNivel, so only a real key change reaches the two reports.
            If Me._idObjetivoBase <> value Then
                Me.ReportPropertyChanging("idObjetivoBase")
                Me._idObjetivoBase = StructuralObject.SetValidValue(value, "idObjetivoBase")
                Me.ReportPropertyChanged("idObjetivoBase")
            End If
        End Set
    End Property
    Private _idObjetivoBase As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idSesionBase() As Global.System.Nullable(Of Integer)
        Get
            ' Returns Nothing when no value has been stored, which is distinct from 0.
            Return Me._idSesionBase
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idSesionBase")
            ' The Nullable(Of Integer) overload of SetValidValue accepts Nothing, so the value can
            ' be cleared.
            Me._idSesionBase = StructuralObject.SetValidValue(value, "idSesionBase")
            Me.ReportPropertyChanged("idSesionBase")
        End Set
    End Property
    Private _idSesionBase As Global.System.Nullable(Of Integer)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Descripcion")
            ' True allows Nothing, as in the other Descripcion setters.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosbase_sesionesbase", "sesionesbase_obsoleto")>  _
    Public Property sesionesbase_obsoleto() As sesionesbase_obsoleto
        Get
            ' Reads the related sesionesbase_obsoleto through the EntityReference's Value, which
            ' is Nothing when no related entity is present. This getter and
            ' sesionesbase_obsoletoReference obtain the same EntityReference with the same
            ' association and role strings.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.objetivosbase_sesionesbase", "sesionesbase_obsoleto").Value
        End Get
        Set(ByVal value As sesionesbase_obsoleto)
            ' Assigning Value, including Nothing, changes the relationship through the
            ' EntityReference. Nothing in this class copies the related entity's key into
            ' idSesionBase or reads it from there.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.objetivosbase_sesionesbase", "sesionesbase_obsoleto").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property sesionesbase_obsoletoReference() As EntityReference(Of sesionesbase_obsoleto)
        Get
            ' Exposes the EntityReference itself, so callers can use its members such as Load and
            ' IsLoaded. Browsable(false) keeps it out of designer property grids.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.objetivosbase_sesionesbase", "sesionesbase_obsoleto")
        End Get
        Set(ByVal value As EntityReference(Of sesionesbase_obsoleto))
            ' Nothing is skipped; a non-null reference is adopted as this end of the relationship
            ' through InitializeRelatedReference, as happens when deserializing.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.objetivosbase_sesionesbase", "sesionesbase_obsoleto", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosclases_objetivosbase", "objetivossesiones_obsoleto")>  _
    Public Property objetivossesiones_obsoleto() As EntityCollection(Of objetivossesiones_obsoleto)
        Get
            ' The association "objetivosclases_objetivosbase" does not share the name of its role
            ' "objetivossesiones_obsoleto"; the lookup needs both strings exactly as written.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivossesiones_obsoleto)("calnoriaModel.objetivosclases_objetivosbase", "objetivossesiones_obsoleto")
        End Get
        Set(ByVal value As EntityCollection(Of objetivossesiones_obsoleto))
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivossesiones_obsoleto)("calnoriaModel.objetivosclases_objetivosbase", "objetivossesiones_obsoleto", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumno_objetivobase", "objetivosporalumno_obsoleto")>  _
    Public Property objetivosporalumno_obsoleto() As EntityCollection(Of objetivosporalumno_obsoleto)
        Get
            ' Association "objetivosporalumno_objetivobase" uses "objetivobase" in the singular;
            ' the string stays as written to match the model.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosporalumno_obsoleto)("calnoriaModel.objetivosporalumno_objetivobase", "objetivosporalumno_obsoleto")
        End Get
        Set(ByVal value As EntityCollection(Of objetivosporalumno_obsoleto))
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosporalumno_obsoleto)("calnoriaModel.objetivosporalumno_objetivobase", "objetivosporalumno_obsoleto", value)
            End If
        End Set
    End Property

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="objetivosclasesrefuerzo_obsoleto"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class objetivosclasesrefuerzo_obsoleto
    Inherits EntityObject
    '''<summary>
    ''' Create a new objetivosclasesrefuerzo_obsoleto object.
    '''</summary>
    '''<param name="idObjetivoClasesRefuerzo">Initial value of the idObjetivoClasesRefuerzo property.</param>
    Public Shared Function Createobjetivosclasesrefuerzo_obsoleto(ByVal idObjetivoClasesRefuerzo As Integer) As objetivosclasesrefuerzo_obsoleto
        ' Only the key is required; Descripcion, idNota and idClaseRefuerzo are nullable and start
        ' as Nothing.
        Dim objetivosclasesrefuerzo_obsoleto As New objetivosclasesrefuerzo_obsoleto()
        objetivosclasesrefuerzo_obsoleto.idObjetivoClasesRefuerzo = idObjetivoClasesRefuerzo
        Return objetivosclasesrefuerzo_obsoleto
    End Function
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idObjetivoClasesRefuerzo() As Integer
        Get
            Return Me._idObjetivoClasesRefuerzo
        End Get
        Set(ByVal value As Integer)
            ' Same equality guard as the other key setters; assigning the current key raises no
            ' notifications.
            If Me._idObjetivoClasesRefuerzo <> value Then
                Me.ReportPropertyChanging("idObjetivoClasesRefuerzo")
                Me._idObjetivoClasesRefuerzo = StructuralObject.SetValidValue(value, "idObjetivoClasesRefuerzo")
                Me.ReportPropertyChanged("idObjetivoClasesRefuerzo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds 0 until the factory or a caller assigns it.
    ''' </summary>
    Private _idObjetivoClasesRefuerzo As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Descripcion")
            ' Nothing is accepted, as the True argument and IsNullable:=true both state.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idNota() As Global.System.Nullable(Of Integer)
        Get
            ' Nullable identifier; this class does not copy between idNota and the enumeraciones
            ' reference, so each is read and written on its own.
            Return Me._idNota
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idNota")
            ' Nothing clears the value; the nullable overload of SetValidValue passes it through.
            Me._idNota = StructuralObject.SetValidValue(value, "idNota")
            Me.ReportPropertyChanged("idNota")
        End Set
    End Property
    Private _idNota As Global.System.Nullable(Of Integer)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idClaseRefuerzo() As Global.System.Nullable(Of Integer)
        Get
            ' Nullable identifier; nothing in this class keeps it in step with the clasesrefuerzo
            ' navigation reference.
            Return Me._idClaseRefuerzo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idClaseRefuerzo")
            ' As with idNota, every assignment reports a change, even when the value is unchanged.
            Me._idClaseRefuerzo = StructuralObject.SetValidValue(value, "idClaseRefuerzo")
            Me.ReportPropertyChanged("idClaseRefuerzo")
        End Set
    End Property
    Private _idClaseRefuerzo As Global.System.Nullable(Of Integer)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo")>  _
    Public Property clasesrefuerzo() As clasesrefuerzo
        Get
            ' Returns the related clasesrefuerzo through the shared EntityReference, or Nothing
            ' when none is present.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.objetivosclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo").Value
        End Get
        Set(ByVal value As clasesrefuerzo)
            ' Writing Value, including Nothing, changes the relationship itself; it does not
            ' assign idClaseRefuerzo.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.objetivosclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property clasesrefuerzoReference() As EntityReference(Of clasesrefuerzo)
        Get
            ' Same EntityReference as the clasesrefuerzo property, exposed for members such as
            ' Load; hidden from designers by Browsable(false).
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.objetivosclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo")
        End Get
        Set(ByVal value As EntityReference(Of clasesrefuerzo))
            ' A Nothing value is ignored, so deserializing without a reference keeps the current
            ' one.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clasesrefuerzo)("calnoriaModel.objetivosclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosclasesrefuerzo_nota", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' The association is named "objetivosclasesrefuerzo_nota" while the role and property
            ' are "enumeraciones"; the getter must use both strings exactly.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosclasesrefuerzo_nota", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Replaces or clears the related enumeraciones entity through the EntityReference's
            ' Value.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosclasesrefuerzo_nota", "enumeraciones").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' Exposes the EntityReference behind the enumeraciones property, using the same
            ' association and role strings.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosclasesrefuerzo_nota", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            ' Same Nothing guard as the other reference setters; a non-null value is adopted
            ' through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.objetivosclasesrefuerzo_nota", "enumeraciones", value)
            End If
        End Set
    End Property

End Class
