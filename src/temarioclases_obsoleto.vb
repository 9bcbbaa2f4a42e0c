' Maps the temarioclases_obsoleto entity of the calnoriaModel conceptual model onto an Entity
' Framework EntityObject, so an ObjectContext can load, track and save it. Each scalar value lives
' in a private backing field, and every write is wrapped in ReportPropertyChanging and
' ReportPropertyChanged, which is how the change tracker learns what to update. idTemarioClases is
' the only entity key and the only value the Create factory sets. Links to clases,
' temario_obsoleto and usuarios are not kept in fields; they are looked up through the
' RelationshipManager by association and role name, and each is exposed twice: as the related
' object and as its EntityReference. DataContract with IsReference lets an entity and its linked
' objects be serialized without looping over shared instances.
Option Strict Off
Option Explicit On
'''<summary>
'''No Metadocumentation available.
'''</summary>
<Global.System.Serializable()> _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="temarioclases_obsoleto")> _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)> _
Partial Public Class temarioclases_obsoleto
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Create a new temarioclases_obsoleto object.
    '''</summary>
    '''<param name="idTemarioClases">Initial value of the idTemarioClases property.</param>
    Public Shared Function Createtemarioclases_obsoleto(ByVal idTemarioClases As Integer) As temarioclases_obsoleto
        ' Builds a new instance with only its key filled in; Observaciones, the dates, Fichero and
        ' the three nullable ids stay Nothing until assigned.
        Dim temarioclases_obsoleto As New temarioclases_obsoleto()
        ' Goes through the property setter, so the change notifications fire. Example: with
        ' argument 7 the field still holds its default 0, the guard sees 0 <> 7 and reports the
        ' change; with argument 0 the guard skips everything and the key stays 0 without any
        ' event.
        temarioclases_obsoleto.idTemarioClases = idTemarioClases
        Return temarioclases_obsoleto
    End Function

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idTemarioClases() As Integer
        Get
            Return Me._idTemarioClases
        End Get
        Set(ByVal value As Integer)
            ' Unlike every other setter in this class, the key setter does nothing when the new
            ' value equals the current one, so reassigning the same key raises no change events.
            ' The key is what the context uses to identify the entity, so it is normally set once,
            ' through Createtemarioclases_obsoleto.
            If (Me._idTemarioClases <> value) Then
                ' Changing is reported before the field is written and Changed after it; the
                ' tracker pairs the two calls by name, so the string must match the property name
                ' exactly in both calls.
                Me.ReportPropertyChanging("idTemarioClases")
                ' For an Integer, SetValidValue has no null to reject and returns the value
                ' unchanged.
                Me._idTemarioClases = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTemarioClases")
                Me.ReportPropertyChanged("idTemarioClases")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; it holds 0 until the setter or the factory assigns it.
    ''' </summary>
    Private _idTemarioClases As Integer

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As String)
            ' No equality check here: assigning the same text again still raises both change
            ' events, which can leave the property marked as modified on a tracked entity.
            Me.ReportPropertyChanging("Observaciones")
            ' The True argument declares the value nullable, in line with IsNullable:=true on the
            ' attribute, so Nothing is stored as is instead of being rejected by SetValidValue.
            Me._Observaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaCreacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ' A Nullable(Of Date) needs no null flag; SetValidValue passes it through, so an empty
            ' value is kept as a missing creation date.
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Date)

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Fichero() As Byte()
        Get
            ' Unlike the other getters, this one returns the array through
            ' StructuralObject.GetValidValue instead of the bare field; when no file is stored the
            ' result is Nothing.
            Return Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set(ByVal value As Byte())
            Me.ReportPropertyChanging("Fichero")
            ' True allows Nothing, so the stored file can be cleared. Only assigning a new array
            ' through this setter raises change events; editing bytes inside an array obtained
            ' from the getter does not.
            Me._Fichero = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Byte()

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idClase() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idClase
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ' idClase is a plain nullable Integer; this setter does not touch the clases
            ' navigation property, and the clases setter further down does not write this field.
            Me.ReportPropertyChanging("idClase")
            Me._idClase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idClase")
            Me.ReportPropertyChanged("idClase")
        End Set
    End Property
    Private _idClase As Global.System.Nullable(Of Integer)

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idUsuario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ' Same pattern as idClase: the usuarios navigation property is kept separately and is
            ' not updated by this setter.
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Integer)

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idTemario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTemario
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ' Written independently of temario_obsoleto; neither setter in this file changes the
            ' other.
            Me.ReportPropertyChanging("idTemario")
            Me._idTemario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTemario")
            Me.ReportPropertyChanged("idTemario")
        End Set
    End Property
    Private _idTemario As Global.System.Nullable(Of Integer)

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaMaximaFinalizacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaMaximaFinalizacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ' No order between FechaCreacion, FechaMaximaFinalizacion and FechaFinalizacion is
            ' enforced here; any date, or Nothing, is accepted.
            Me.ReportPropertyChanging("FechaMaximaFinalizacion")
            Me._FechaMaximaFinalizacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaMaximaFinalizacion")
            Me.ReportPropertyChanged("FechaMaximaFinalizacion")
        End Set
    End Property
    Private _FechaMaximaFinalizacion As Global.System.Nullable(Of Date)

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaFinalizacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaFinalizacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ' Like the other date setters, it reports a change even when the same date is assigned
            ' again.
            Me.ReportPropertyChanging("FechaFinalizacion")
            Me._FechaFinalizacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaFinalizacion")
            Me.ReportPropertyChanged("FechaFinalizacion")
        End Set
    End Property
    Private _FechaFinalizacion As Global.System.Nullable(Of Date)

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaModificacion() As String
        Get
            Return Me._FechaModificacion
        End Get
        Set(ByVal value As String)
            ' FechaModificacion is held as text rather than as a Date; nothing here parses or
            ' checks its format, so any string, or Nothing, is accepted.
            Me.ReportPropertyChanging("FechaModificacion")
            Me._FechaModificacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "FechaModificacion")
            Me.ReportPropertyChanged("FechaModificacion")
        End Set
    End Property
    Private _FechaModificacion As String

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "temarioclases_clases", "clases")> _
    Public Property clases() As clases
        Get
            ' Reads the linked clases entity from the RelationshipManager by association name and
            ' role name. Value is Nothing when no clases entity is loaded or linked. Both strings
            ' must match the conceptual model, or the lookup fails at run time.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.temarioclases_clases", "clases").Value
        End Get
        Set(ByVal value As clases)
            ' Assigning replaces the linked clases entity, and assigning Nothing removes the link;
            ' on a tracked entity the context records this as a relationship change, not as a
            ' change to idClase.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.temarioclases_clases", "clases").Value = value
        End Set
    End Property

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)> _
    Public Property clasesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of clases)
        Get
            ' Returns the EntityReference itself, which provides Load and IsLoaded for fetching
            ' the related clases explicitly when the clases property came back Nothing.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.temarioclases_clases", "clases")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of clases))
            ' Nothing is ignored, so a serializer that supplies an empty member leaves the
            ' existing reference in place.
            If (Not (value) Is Nothing) Then
                ' InitializeRelatedReference attaches an existing EntityReference, such as one
                ' rebuilt during DataContract deserialization, to this entity's
                ' RelationshipManager. It does not switch which clases is linked; set the clases
                ' property for that.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.temarioclases_clases", "clases", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "temarioclases_temario", "temario_obsoleto")> _
    Public Property temario_obsoleto() As temario_obsoleto
        Get
            ' Same rules as clases: Nothing when not loaded, and
            ' "calnoriaModel.temarioclases_temario" with role "temario_obsoleto" must match the
            ' model.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of temario_obsoleto)("calnoriaModel.temarioclases_temario", "temario_obsoleto").Value
        End Get
        Set(ByVal value As temario_obsoleto)
            ' Assigning Nothing removes the link to temario_obsoleto; the idTemario field keeps
            ' whatever value it had.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of temario_obsoleto)("calnoriaModel.temarioclases_temario", "temario_obsoleto").Value = value
        End Set
    End Property

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)> _
    Public Property temario_obsoletoReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of temario_obsoleto)
        Get
            ' Exposes the EntityReference so callers can check IsLoaded or call Load for
            ' temario_obsoleto before reading the navigation property.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of temario_obsoleto)("calnoriaModel.temarioclases_temario", "temario_obsoleto")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of temario_obsoleto))
            ' Same handling as clasesReference: Nothing leaves the reference untouched.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of temario_obsoleto)("calnoriaModel.temarioclases_temario", "temario_obsoleto", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "temarioclases_usuarios", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            ' Same rules as clases, for the "calnoriaModel.temarioclases_usuarios" association.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.temarioclases_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            ' Replaces or, with Nothing, removes the link to usuarios; idUsuario is not written
            ' here.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.temarioclases_usuarios", "usuarios").Value = value
        End Set
    End Property

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)> _
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            ' Returns the EntityReference for the usuarios role, for explicit loading or
            ' inspection of the link.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.temarioclases_usuarios", "usuarios")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios))
            ' A non-null value is attached through InitializeRelatedReference; Nothing is skipped,
            ' as in the other Reference setters.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.temarioclases_usuarios", "usuarios", value)
            End If
        End Set
    End Property

End Class
