' Maps the gruposusuarios entity, which has an integer key, optional text and an optional integer
' idGrupoMenu. Its navigations are a collection of autorizacionesgrupos, a single gruposmenus and
' a collection of usuarios. It is the single-valued end of the GrupoUsuarios_GrupoMenus
' relationship, which gruposmenus exposes as its gruposusuarios collection, so both classes must
' use the same relationship name and role strings. Scalar edits are reported to the object context
' around each store, and the navigations live in the RelationshipManager rather than in fields.
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.ComponentModel
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="gruposusuarios"),  _
 DataContractAttribute(IsReference:=True)>  _
Public Class gruposusuarios
    Inherits EntityObject
    #Region "Factory Method"
    
    ''' <summary>
    ''' Create a new gruposusuarios object.
    ''' </summary>
    ''' <param name="idGrupo">Initial value of the idGrupo property.</param>
    Public Shared Function Creategruposusuarios(ByVal idGrupo As Integer) As gruposusuarios
        ' Only the key is required; Descripcion and idGrupoMenu stay Nothing until they are
        ' assigned.
        Dim gruposusuarios As New gruposusuarios()
        gruposusuarios.idGrupo = idGrupo
        Return gruposusuarios
    End Function

    #End Region
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idGrupo() As Integer
        Get
            Return Me._idGrupo
        End Get
        Set
            ' Only a differing key is reported and stored, so assigning the same id again raises
            ' no notifications.
            If (Me._idGrupo <> value) Then
                Me.ReportPropertyChanging("idGrupo")
                Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
                Me.ReportPropertyChanged("idGrupo")
            End If
        End Set
    End Property
    Private _idGrupo As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' The true argument lets SetValidValue accept Nothing, which matches the nullable
            ' column.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idGrupoMenu() As System.Nullable(Of Integer)
        Get
            Return Me._idGrupoMenu
        End Get
        Set
            ' idGrupoMenu is a nullable integer; Nothing is stored as is and is still reported as
            ' a change.
            Me.ReportPropertyChanging("idGrupoMenu")
            Me._idGrupoMenu = StructuralObject.SetValidValue(value, "idGrupoMenu")
            Me.ReportPropertyChanged("idGrupoMenu")
        End Set
    End Property
    Private _idGrupoMenu As System.Nullable(Of Integer)

    #End Region
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos")>  _
    Public Property autorizacionesgrupos() As EntityCollection(Of autorizacionesgrupos)
        Get
            ' Looks up the collection through the RelationshipManager on every get; the
            ' relationship name and role must match the model metadata.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of autorizacionesgrupos)("calnoriaModel.autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos")
        End Get
        Set
            ' A Nothing value is ignored, so the related collection already in place is kept.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of autorizacionesgrupos)("calnoriaModel.autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "GrupoUsuarios_GrupoMenus", "gruposmenus")>  _
    Public Property gruposmenus() As gruposmenus
        Get
            ' Returns the single related gruposmenus through the EntityReference's Value, which is
            ' Nothing when none is attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("calnoriaModel.GrupoUsuarios_GrupoMenus", "gruposmenus").Value
        End Get
        Set
            ' Assigning here, Nothing included, changes the relationship itself, whereas the
            ' gruposmenusReference setter skips Nothing.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("calnoriaModel.GrupoUsuarios_GrupoMenus", "gruposmenus").Value = value
        End Set
    End Property
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property gruposmenusReference() As EntityReference(Of gruposmenus)
        Get
            ' Exposes the EntityReference wrapper for the gruposmenus end, and Browsable(false)
            ' hides it from designer property grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("calnoriaModel.GrupoUsuarios_GrupoMenus", "gruposmenus")
        End Get
        Set
            ' InitializeRelatedReference is only called for a non-Nothing reference; Nothing
            ' leaves the current one unchanged.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposmenus)("calnoriaModel.GrupoUsuarios_GrupoMenus", "gruposmenus", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "Usuarios_GruposUsuarios", "usuarios")>  _
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            ' Users in this group come from the Usuarios_GruposUsuarios relationship and are
            ' resolved through the RelationshipManager on every read.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("calnoriaModel.Usuarios_GruposUsuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("calnoriaModel.Usuarios_GruposUsuarios", "usuarios", value)
            End If
        End Set
    End Property

    #End Region
End Class
