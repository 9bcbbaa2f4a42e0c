' Maps the calnoriaModel entity sesionesbasedetemariosbase_obsoleto, which points to one
' sesionesbase_obsoleto and one temariosbase_obsoleto and carries an Orden number. Both links are
' single references, each offered as the related entity and as its EntityReference, and both are
' resolved by association and role name. The nullable idSesionBase and idTemarioBase scalars sit
' beside those references as separately tracked fields. Scalar writes report before and after the
' store, so the change tracker sees old and new values.
Imports System

<Global.System.Serializable()> _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="sesionesbasedetemariosbase_obsoleto")> _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class sesionesbasedetemariosbase_obsoleto
    Inherits global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    #Region "Constructores"
    ''' <summary>
    ''' Crear un nuevo objeto sesionesbasedetemariosbase_obsoleto.
    ''' </summary>
    Public Shared Function Createsesionesbasedetemariosbase_obsoleto(idsSesionBaseDetemariosBase As Integer, orden As Integer) As sesionesbasedetemariosbase_obsoleto
        ' The key and Orden are the two non-nullable scalars, so the factory takes both. Example:
        ' Createsesionesbasedetemariosbase_obsoleto(7, 3) gives key 7 and Orden 3, with both ids
        ' Nothing.
        Dim sesionesbasedetemariosbase_obsoleto As New sesionesbasedetemariosbase_obsoleto()
        sesionesbasedetemariosbase_obsoleto.idsSesionBaseDetemariosBase = idsSesionBaseDetemariosBase
        sesionesbasedetemariosbase_obsoleto.Orden = orden
        Return sesionesbasedetemariosbase_obsoleto
    End Function
    #End Region

    #Region "Propiedades principales"
    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idsSesionBaseDetemariosBase() As Integer
        Get
            Return Me._idsSesionBaseDetemariosBase
        End Get
        Set
            ' Only a differing key reaches the tracker, so re-assigning the held value changes
            ' nothing.
            If (Me._idsSesionBaseDetemariosBase <> value) Then
                ' Notifications bracket the field write so the tracker records the old value first
                ' and the new value second.
                Me.ReportPropertyChanging("idsSesionBaseDetemariosBase")
                Me._idsSesionBaseDetemariosBase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idsSesionBaseDetemariosBase")
                Me.ReportPropertyChanged("idsSesionBaseDetemariosBase")
            End If
        End Set
    End Property
    Private _idsSesionBaseDetemariosBase As Integer

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idTemarioBase() As Nullable(Of Integer)
        Get
            Return Me._idTemarioBase
        End Get
        Set
            Me.ReportPropertyChanging("idTemarioBase")
            ' Nothing or any Integer is accepted, and the value is stored without checking that a
            ' matching row exists.
            Me._idTemarioBase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTemarioBase")
            Me.ReportPropertyChanged("idTemarioBase")
        End Set
    End Property
    Private _idTemarioBase As Nullable(Of Integer)

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idSesionBase() As Nullable(Of Integer)
        Get
            Return Me._idSesionBase
        End Get
        Set
            Me.ReportPropertyChanging("idSesionBase")
            ' The same nullable-Integer rule applies: Nothing clears the stored number.
            Me._idSesionBase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSesionBase")
            Me.ReportPropertyChanged("idSesionBase")
        End Set
    End Property
    Private _idSesionBase As Nullable(Of Integer)

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Orden() As Integer
        Get
            Return Me._Orden
        End Get
        Set
            ' This setter has no equality check, so setting Orden to its current value still
            ' reports a change.
            Me.ReportPropertyChanging("Orden")
            ' Any Integer is accepted, including 0 and negatives, and no ordering or uniqueness
            ' among rows is checked here.
            Me._Orden = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Integer

    #End Region


    #Region "Propiedades de Navegación"

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "sesionesbasedetemariosbase_sesionesbase", "sesionesbase_obsoleto")> _
    Public Property sesionesbase_obsoleto() As sesionesbase_obsoleto
        Get
            ' Yields Nothing when no session is related or when it has not been loaded;
            ' sesionesbase_obsoletoReference.IsLoaded tells which.
            Return CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_sesionesbase", "sesionesbase_obsoleto").Value
        End Get
        Set
            ' Setting Nothing removes the link to the session through
            ' sesionesbasedetemariosbase_sesionesbase.
            CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_sesionesbase", "sesionesbase_obsoleto").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designers but serialized. It exposes Load and EntityKey for the same association
    ''' the property above reads.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property sesionesbase_obsoletoReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of sesionesbase_obsoleto)
        Get
            Return CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_sesionesbase", "sesionesbase_obsoleto")
        End Get
        Set
            ' A null value is ignored, so the existing reference object is kept.
            If (Not value Is Nothing) Then
                CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_sesionesbase", "sesionesbase_obsoleto", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "sesionesbasedetemariosbase_temariosbase", "temariosbase_obsoleto")> _
    Public Property temariosbase_obsoleto() As temariosbase_obsoleto
        Get
            ' Resolved through sesionesbasedetemariosbase_temariosbase. Nothing can mean either no
            ' related row or one that has not been loaded yet.
            Return CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of temariosbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_temariosbase", "temariosbase_obsoleto").Value
        End Get
        Set
            ' Assigning Nothing unlinks the temariosbase_obsoleto; assigning an entity relates it.
            CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of temariosbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_temariosbase", "temariosbase_obsoleto").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The wrapper for the temario link, with Load and IsLoaded, hidden from property grids by
    ''' Browsable(False).
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property temariosbase_obsoletoReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of temariosbase_obsoleto)
        Get
            Return CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of temariosbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_temariosbase", "temariosbase_obsoleto")
        End Get
        Set
            ' Null is skipped so the current reference stays, and a non-null value is installed
            ' with InitializeRelatedReference.
            If (Not value Is Nothing) Then
                CType(Me, global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of temariosbase_obsoleto)("calnoriaModel.sesionesbasedetemariosbase_temariosbase", "temariosbase_obsoleto", value)
            End If
        End Set
    End Property

    #End Region

End Class
