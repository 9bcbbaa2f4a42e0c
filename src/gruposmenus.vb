' Maps the gruposmenus entity of calnoriaModel onto an Entity Framework EntityObject that holds an
' integer key, optional text, and two collection navigations to gruposusuarios and menus. Each
' scalar setter wraps its store in ReportPropertyChanging and ReportPropertyChanged so the object
' context can track the edit. The navigation properties keep no fields of their own; they read and
' write through the entity's RelationshipManager by relationship and role name.
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="gruposmenus"),  _
 DataContractAttribute(IsReference:=True)>  _
Public Class gruposmenus
    Inherits EntityObject
    #Region "Factory Method"
    
    ''' <summary>
    ''' Create a new gruposmenus object.
    ''' </summary>
    ''' <param name="idGruposMenus">Initial value of the idGruposMenus property.</param>
    Public Shared Function Creategruposmenus(ByVal idGruposMenus As Integer) As gruposmenus
        ' Builds a new instance with only the required key set; Descripcion stays Nothing until it
        ' is assigned.
        Dim gruposmenus As New gruposmenus()
        gruposmenus.idGruposMenus = idGruposMenus
        Return gruposmenus
    End Function

    #End Region
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idGruposMenus() As Integer
        Get
            Return Me._idGruposMenus
        End Get
        Set
            ' The key is only reported and stored when it differs, so assigning the same id again
            ' raises no change notifications.
            If (Me._idGruposMenus <> value) Then
                Me.ReportPropertyChanging("idGruposMenus")
                Me._idGruposMenus = StructuralObject.SetValidValue(value, "idGruposMenus")
                Me.ReportPropertyChanged("idGruposMenus")
            End If
        End Set
    End Property
    Private _idGruposMenus As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' The true argument lets SetValidValue accept Nothing, which matches IsNullable:=true
            ' on this column.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    #End Region
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "GrupoUsuarios_GrupoMenus", "gruposusuarios")>  _
    Public Property gruposusuarios() As EntityCollection(Of gruposusuarios)
        Get
            ' The relationship name and role string must match the model metadata; the collection
            ' is looked up through the RelationshipManager on every get instead of being cached
            ' here.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gruposusuarios)("calnoriaModel.GrupoUsuarios_GrupoMenus", "gruposusuarios")
        End Get
        Set
            ' A Nothing value is ignored, so the related collection already in place is kept.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gruposusuarios)("calnoriaModel.GrupoUsuarios_GrupoMenus", "gruposusuarios", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "Menus_GruposMenus", "menus")>  _
    Public Property menus() As EntityCollection(Of menus)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of menus)("calnoriaModel.Menus_GruposMenus", "menus")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of menus)("calnoriaModel.Menus_GruposMenus", "menus", value)
            End If
        End Set
    End Property

    #End Region
End Class
