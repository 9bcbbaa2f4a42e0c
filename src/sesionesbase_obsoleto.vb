' Exposes the calnoriaModel entity sesionesbase_obsoleto as an Entity Framework EntityObject. Its
' scalar properties feed the change tracker, and its navigation properties reach related rows
' through the RelationshipManager. On one side sits a single nivelestrinity, offered both as the
' entity itself and as its EntityReference wrapper; on the other side are three collections of
' related rows. Scalar setters report each write before and after storing it, and tracking depends
' on that order. Createsesionesbase_obsoleto fills only the key, because every other scalar
' accepts Nothing.
Imports System

''' <summary>
''' Entity Framework object for the sesionesbase_obsoleto entity type in calnoriaModel.
''' IsReference:=True makes the data-contract serializer write a shared object once and then refer
''' back to it. The navigation properties below point both ways, so without it serialization would
''' loop.
''' </summary>
<Global.System.Serializable()> _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="sesionesbase_obsoleto")> _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class sesionesbase_obsoleto
    Inherits global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    #Region "Constructores"
    ''' <summary>
    ''' Crear un nuevo objeto sesionesbase_obsoleto.
    ''' </summary>
    Public Shared Function Createsesionesbase_obsoleto(idSesionBase As Integer) As sesionesbase_obsoleto
        ' Only the key is required, since it is the sole non-nullable scalar. Example:
        ' Createsesionesbase_obsoleto(12) gives idSesionBase 12, with Descripcion and both
        ' Documento fields still Nothing.
        Dim sesionesbase_obsoleto As New sesionesbase_obsoleto()
        sesionesbase_obsoleto.idSesionBase = idSesionBase
        Return sesionesbase_obsoleto
    End Function
    #End Region

    #Region "Propiedades principales"
    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idSesionBase() As Integer
        Get
            Return Me._idSesionBase
        End Get
        Set
            ' An unchanged key is skipped, so assigning the value already held sends nothing to
            ' the tracker.
            If (Me._idSesionBase <> value) Then
                ' Changing must come before the field write and Changed after it, so the tracker
                ' keeps the original value and then marks the property modified.
                Me.ReportPropertyChanging("idSesionBase")
                Me._idSesionBase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSesionBase")
                Me.ReportPropertyChanged("idSesionBase")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key, which is 0 until the factory or a load assigns it.
    ''' </summary>
    Private _idSesionBase As Integer

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idNivelTrinityRecomendado() As Nullable(Of Integer)
        Get
            Return Me._idNivelTrinityRecomendado
        End Get
        Set
            ' Any Integer or Nothing is stored, and this setter checks nothing against the
            ' nivelestrinity rows.
            Me.ReportPropertyChanging("idNivelTrinityRecomendado")
            Me._idNivelTrinityRecomendado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idNivelTrinityRecomendado")
            Me.ReportPropertyChanged("idNivelTrinityRecomendado")
        End Set
    End Property
    Private _idNivelTrinityRecomendado As Nullable(Of Integer)

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' The True flag lets a null Descripcion through, whereas False would make
            ' SetValidValue throw a ConstraintException.
            Me._Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DocumentoRevision() As String
        Get
            Return Me._DocumentoRevision
        End Get
        Set
            Me.ReportPropertyChanging("DocumentoRevision")
            ' DocumentoRevision follows the same rule: Nothing is stored as is, and no length or
            ' format is checked in this class.
            Me._DocumentoRevision = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "DocumentoRevision")
            Me.ReportPropertyChanged("DocumentoRevision")
        End Set
    End Property
    Private _DocumentoRevision As String

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DocumentoContenido() As String
        Get
            Return Me._DocumentoContenido
        End Get
        Set
            Me.ReportPropertyChanging("DocumentoContenido")
            ' DocumentoContenido goes through the same nullable-string path, so any text, or none,
            ' is accepted here.
            Me._DocumentoContenido = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "DocumentoContenido")
            Me.ReportPropertyChanged("DocumentoContenido")
        End Set
    End Property
    Private _DocumentoContenido As String

    #End Region


    #Region "Propiedades de Navegación"

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "sesionesbase_niveltrinity", "nivelestrinity")> _
    Public Property nivelestrinity() As nivelestrinity
        Get
            ' Returns the reference's Value, which is Nothing both when no nivelestrinity is
            ' related and when the related one has not been loaded. Check
            ' nivelestrinityReference.IsLoaded to tell the two apart.
            Return CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.sesionesbase_niveltrinity", "nivelestrinity").Value
        End Get
        Set
            ' Assigning Nothing removes the link to the current nivelestrinity, while assigning an
            ' entity relates it through the same association.
            CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.sesionesbase_niveltrinity", "nivelestrinity").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides this from property grids, yet it is still serialized as a data
    ''' member. It gives access to Load, IsLoaded and EntityKey for the association that
    ''' nivelestrinity reads.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property nivelestrinityReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of nivelestrinity)
        Get
            Return CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.sesionesbase_niveltrinity", "nivelestrinity")
        End Get
        Set
            ' A null value is ignored, so the existing reference object stays in place.
            If (Not value Is Nothing) Then
                ' InitializeRelatedReference installs a reference object that a serializer has
                ' rebuilt; to change the related entity, set nivelestrinity instead.
                CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of nivelestrinity)("calnoriaModel.sesionesbase_niveltrinity", "nivelestrinity", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosbase_sesionesbase", "objetivosbase_obsoleto")> _
    Public Property objetivosbase_obsoleto() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of objetivosbase_obsoleto)
        Get
            ' The association is objetivosbase_sesionesbase, resolved from this end to the
            ' objetivosbase_obsoleto role. The collection holds only rows already in the context.
            Return CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosbase_obsoleto)("calnoriaModel.objetivosbase_sesionesbase", "objetivosbase_obsoleto")
        End Get
        Set
            ' Null is ignored here too, so the setter never clears the collection.
            If (Not value Is Nothing) Then
                CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosbase_obsoleto)("calnoriaModel.objetivosbase_sesionesbase", "objetivosbase_obsoleto", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "sesionesbasedetemariosbase_sesionesbase", "sesionesbasedetemariosbase_obsoleto")> _
    Public Property sesionesbasedetemariosbase_obsoleto() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of sesionesbasedetemariosbase_obsoleto)
        Get
            ' Returns the related sesionesbasedetemariosbase_obsoleto rows. The same association
            ' is named from the other side by that class's sesionesbase_obsoleto reference.
            Return CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of sesionesbasedetemariosbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_sesionesbase", "sesionesbasedetemariosbase_obsoleto")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of sesionesbasedetemariosbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_sesionesbase", "sesionesbasedetemariosbase_obsoleto", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "sesionesclases_sesionesbase", "sesionesclases_obsoleto")> _
    Public Property sesionesclases_obsoleto() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of sesionesclases_obsoleto)
        Get
            ' The association and role strings must match the model exactly, because the
            ' RelationshipManager looks the end up by name at run time.
            Return CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of sesionesclases_obsoleto)("calnoriaModel.sesionesclases_sesionesbase", "sesionesclases_obsoleto")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of sesionesclases_obsoleto)("calnoriaModel.sesionesclases_sesionesbase", "sesionesclases_obsoleto", value)
            End If
        End Set
    End Property

    #End Region

End Class
