' Maps the temariosbase_obsoleto entity of calnoriaModel onto an Entity Framework EntityObject
' whose only key is idTemarioBase. Scalar values live in private fields, and every write is
' bracketed by ReportPropertyChanging and ReportPropertyChanged, so a tracking context sees the
' edit. Relationships are read through the RelationshipManager by association and role name.
' libros and nivelestrinity are single references, each paired with a Reference property, while
' clases and sesionesbasedetemariosbase_obsoleto are collections. The Create factory sets only the
' key; every other value starts as Nothing.
Option Strict Off
Option Explicit On
'''<summary>
'''No Metadocumentation available.
'''</summary>
<Global.System.Serializable()> _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="temariosbase_obsoleto")> _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)> _
Partial Public Class temariosbase_obsoleto
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Create a new temariosbase_obsoleto object.
    '''</summary>
    '''<param name="idTemarioBase">Initial value of the idTemarioBase property.</param>
    Public Shared Function Createtemariosbase_obsoleto(ByVal idTemarioBase As Integer) As temariosbase_obsoleto
        ' Only the key is assigned here; Descripcion, FechaCreacion, idNivelTrinityRecomendado and
        ' idLibro stay Nothing, and no relationship is linked.
        Dim temariosbase_obsoleto As New temariosbase_obsoleto()
        ' Uses the setter, so notifications fire when the key differs from the default. Example:
        ' Createtemariosbase_obsoleto(3) finds 0 in the field, sees 0 <> 3 and reports the change;
        ' with 0 the guard skips the write and no event is raised.
        temariosbase_obsoleto.idTemarioBase = idTemarioBase
        Return temariosbase_obsoleto
    End Function

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idTemarioBase() As Integer
        Get
            Return Me._idTemarioBase
        End Get
        Set(ByVal value As Integer)
            ' The key setter is the only one here that skips work on an unchanged value, so
            ' reassigning the same key raises no change events.
            If (Me._idTemarioBase <> value) Then
                ' Changing must come before the field write and Changed after it, with the same
                ' property name, for the tracker to pair them.
                Me.ReportPropertyChanging("idTemarioBase")
                Me._idTemarioBase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTemarioBase")
                Me.ReportPropertyChanged("idTemarioBase")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key, 0 until assigned.
    ''' </summary>
    Private _idTemarioBase As Integer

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
            ' No equality check: assigning the same date again still reports a change.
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
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Descripcion")
            ' True marks Descripcion as nullable, matching IsNullable:=true above, so Nothing is
            ' stored rather than rejected.
            Me._Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idNivelTrinityRecomendado() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idNivelTrinityRecomendado
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ' idNivelTrinityRecomendado is kept separately from the nivelestrinity navigation
            ' property; neither setter in this file writes the other.
            Me.ReportPropertyChanging("idNivelTrinityRecomendado")
            Me._idNivelTrinityRecomendado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idNivelTrinityRecomendado")
            Me.ReportPropertyChanged("idNivelTrinityRecomendado")
        End Set
    End Property
    Private _idNivelTrinityRecomendado As Global.System.Nullable(Of Integer)

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idLibro() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idLibro
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ' idLibro is likewise independent of the libros navigation property; assigning one
            ' does not update the other here.
            Me.ReportPropertyChanging("idLibro")
            Me._idLibro = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idLibro")
            Me.ReportPropertyChanged("idLibro")
        End Set
    End Property
    Private _idLibro As Global.System.Nullable(Of Integer)

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clases_temariosbase", "clases")> _
    Public Property clases() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clases)
        Get
            ' Returns the EntityCollection for the clases end of clases_temariosbase; callers add
            ' or remove items on it directly, and a tracked context records each as a relationship
            ' change. A Count of 0 does not prove no rows exist, since the items may not be loaded
            ' yet; Load fetches them.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_temariosbase", "clases")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clases))
            ' Nothing is ignored. A non-null value goes to InitializeRelatedCollection, which
            ' attaches a collection object, such as one produced by deserialization; add and
            ' remove items through the getter instead to change membership.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_temariosbase", "clases", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "temariosbase_libros", "libros")> _
    Public Property libros() As libros
        Get
            ' Returns Nothing when the book is not loaded or not linked.
            ' "calnoriaModel.temariosbase_libros" and role "libros" must match the model, or the
            ' call fails at run time.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.temariosbase_libros", "libros").Value
        End Get
        Set(ByVal value As libros)
            ' Replaces the linked libros entity, or removes the link when Nothing is assigned;
            ' idLibro keeps its value.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.temariosbase_libros", "libros").Value = value
        End Set
    End Property

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)> _
    Public Property librosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of libros)
        Get
            ' Returns the EntityReference for libros, whose IsLoaded and Load let callers fetch
            ' the book explicitly before reading libros.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.temariosbase_libros", "libros")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of libros))
            ' Skips Nothing, so an empty serialized member does not clear the existing reference.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of libros)("calnoriaModel.temariosbase_libros", "libros", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "temariosbase_nivelestrinity", "nivelestrinity")> _
    Public Property nivelestrinity() As nivelestrinity
        Get
            ' Same lookup as libros, on the temariosbase_nivelestrinity association; the result is
            ' Nothing when no nivelestrinity is loaded or linked.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.temariosbase_nivelestrinity", "nivelestrinity").Value
        End Get
        Set(ByVal value As nivelestrinity)
            ' Assigning Nothing removes the link to nivelestrinity; idNivelTrinityRecomendado is
            ' not touched.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.temariosbase_nivelestrinity", "nivelestrinity").Value = value
        End Set
    End Property

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)> _
    Public Property nivelestrinityReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of nivelestrinity)
        Get
            ' Exposes the EntityReference for explicit loading or for checking IsLoaded on the
            ' nivelestrinity link.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.temariosbase_nivelestrinity", "nivelestrinity")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of nivelestrinity))
            ' Only a non-null reference is attached through InitializeRelatedReference; it does
            ' not pick a different nivelestrinity, which is done by setting the nivelestrinity
            ' property.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of nivelestrinity)("calnoriaModel.temariosbase_nivelestrinity", "nivelestrinity", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "sesionesbasedetemariosbase_temariosbase", "sesionesbasedetemariosbase_obsoleto")> _
    Public Property sesionesbasedetemariosbase_obsoleto() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of sesionesbasedetemariosbase_obsoleto)
        Get
            ' Returns the EntityCollection for the sesionesbasedetemariosbase_obsoleto end of its
            ' association; as with clases, membership is edited on this collection, and an empty
            ' collection may only mean nothing has been loaded yet.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of sesionesbasedetemariosbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_temariosbase", "sesionesbasedetemariosbase_obsoleto")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of sesionesbasedetemariosbase_obsoleto))
            ' Nothing is ignored, so the current collection stays attached.
            If (Not (value) Is Nothing) Then
                ' Attaches a supplied collection object through InitializeRelatedCollection rather
                ' than copying its items into the existing one.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of sesionesbasedetemariosbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_temariosbase", "sesionesbasedetemariosbase_obsoleto", value)
            End If
        End Set
    End Property

End Class
