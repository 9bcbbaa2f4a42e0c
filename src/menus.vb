'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="menus")>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
<Global.System.Serializable()>
Partial Public Class menus
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new menus object.
    '''</summary>
    '''<param name="idMenus">Initial value of the idMenus property.</param>
    Public Shared Function Createmenus(ByVal idMenus As Global.System.Int32) As menus
        ' Runs the parameterless constructor, which sets no menu fields. Every property except the
        ' key begins as Nothing.
        Dim menus As New menus()
        ' Through the key setter: for idMenus 12, the default 0 differs from 12, so the change is
        ' reported. For 0, nothing is reported.
        menus.idMenus = idMenus
        ' The new menu belongs to no context until a caller adds it.
        Return menus
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idMenus() As Global.System.Int32
        Get
            ' A fresh instance reads 0 here until the key is assigned or loaded.
            Return _idMenus
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Skipping equal values keeps a same-key assignment on a tracked menu from reaching
            ' the key-change rejection in ReportPropertyChanging.
            If _idMenus <> value Then
                OnidMenusChanging(value)
                ' The old key is captured as the original before the field changes.
                ReportPropertyChanging("idMenus")
                ' An Int32 passes SetValidValue unchanged.
                _idMenus = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idMenus")
                ' Reported after the write, so listeners read the new key.
                ReportPropertyChanged("idMenus")
                OnidMenusChanged()
            End If
        End Set
    End Property
    Private _idMenus As Global.System.Int32
    Partial Private Sub OnidMenusChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidMenusChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Texto() As Global.System.String
        Get
            ' Nothing when unset or null in the store, so check before using string members.
            Return _Texto
        End Get
        Set(ByVal value As Global.System.String)
            OnTextoChanging(value)
            ReportPropertyChanging("Texto")
            ' True allows Nothing, in line with IsNullable:=True on the attribute.
            _Texto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Texto")
            ReportPropertyChanged("Texto")
            OnTextoChanged()
        End Set
    End Property
    Private _Texto As Global.System.String
    Partial Private Sub OnTextoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnTextoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Ayuda() As Global.System.String
        Get
            Return _Ayuda
        End Get
        Set(ByVal value As Global.System.String)
            OnAyudaChanging(value)
            ReportPropertyChanging("Ayuda")
            ' Same nullable-string rule: Nothing is accepted, while passing False would make
            ' SetValidValue throw on Nothing.
            _Ayuda = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Ayuda")
            ReportPropertyChanged("Ayuda")
            OnAyudaChanged()
        End Set
    End Property
    Private _Ayuda As Global.System.String
    Partial Private Sub OnAyudaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnAyudaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Accion() As Global.System.String
        Get
            Return _Accion
        End Get
        Set(ByVal value As Global.System.String)
            OnAccionChanging(value)
            ReportPropertyChanging("Accion")
            ' Any string is stored as given; nothing here checks its form or content.
            _Accion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Accion")
            ReportPropertyChanged("Accion")
            OnAccionChanged()
        End Set
    End Property
    Private _Accion As Global.System.String
    Partial Private Sub OnAccionChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnAccionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Orden() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Nothing here means no value, not 0. Code that sorts or compares by Orden must decide
            ' where such menus go.
            Return _Orden
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            OnOrdenChanging(value)
            ReportPropertyChanging("Orden")
            ' The Nullable overload accepts Nothing, so clearing Orden is allowed.
            _Orden = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Orden")
            ReportPropertyChanged("Orden")
            OnOrdenChanged()
        End Set
    End Property
    Private _Orden As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnOrdenChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnOrdenChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idMenuPadre() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Accepts any Int32 or Nothing without comparing it with idMenus or with any other
            ' menu.
            Return _idMenuPadre
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            OnidMenuPadreChanging(value)
            ReportPropertyChanging("idMenuPadre")
            ' Each assignment, even of an unchanged value, runs the hooks and notifications
            ' because no equality check precedes it.
            _idMenuPadre = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idMenuPadre")
            ReportPropertyChanged("idMenuPadre")
            OnidMenuPadreChanged()
        End Set
    End Property
    Private _idMenuPadre As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidMenuPadreChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidMenuPadreChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idGrupoMenu() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idGrupoMenu
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            OnidGrupoMenuChanging(value)
            ReportPropertyChanging("idGrupoMenu")
            ' Stored without looking up a matching group record.
            _idGrupoMenu = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idGrupoMenu")
            ReportPropertyChanged("idGrupoMenu")
            OnidGrupoMenuChanged()
        End Set
    End Property
    Private _idGrupoMenu As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidGrupoMenuChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidGrupoMenuChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MostrarEnPanel() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            ' Holds three states: True, False or Nothing. In Visual Basic, If m.MostrarEnPanel
            ' Then treats Nothing as False, whereas reading .Value throws
            ' InvalidOperationException when it is Nothing.
            Return _MostrarEnPanel
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
            OnMostrarEnPanelChanging(value)
            ReportPropertyChanging("MostrarEnPanel")
            ' The Nullable(Of Boolean) overload of SetValidValue accepts Nothing, so the third
            ' state can be stored.
            _MostrarEnPanel = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "MostrarEnPanel")
            ReportPropertyChanged("MostrarEnPanel")
            OnMostrarEnPanelChanged()
        End Set
    End Property
    Private _MostrarEnPanel As Global.System.Nullable(Of Global.System.Boolean)
    Partial Private Sub OnMostrarEnPanelChanging(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
    End Sub
    Partial Private Sub OnMostrarEnPanelChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idPermiso() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idPermiso
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            OnidPermisoChanging(value)
            ReportPropertyChanging("idPermiso")
            ' Any Int32 or Nothing is stored, with no check that a matching permisos record
            ' exists.
            _idPermiso = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
            OnidPermisoChanged()
        End Set
    End Property
    Private _idPermiso As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidPermisoChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidPermisoChanged()
    End Sub

    #End Region

    #Region "Navigation Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "Menus_GruposMenus", "gruposmenus")>
    Public Property gruposmenus() As gruposmenus
        Get
            ' The relationship name keeps its capitals, as in Menus_GruposMenus. These names are
            ' matched exactly, so changing the case breaks the lookup. XML and SOAP serialization
            ' skip this entity, while DataContract serialization includes it.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("calnoriaModel.Menus_GruposMenus", "gruposmenus").Value
        End Get
        Set(ByVal value As gruposmenus)
            ' Assigning Nothing removes the link. Linking an entity attached to another context
            ' throws.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("calnoriaModel.Menus_GruposMenus", "gruposmenus").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property gruposmenusReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposmenus)
        Get
            ' Returns the reference object itself, so callers can Load it, check IsLoaded or read
            ' EntityKey.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("calnoriaModel.Menus_GruposMenus", "gruposmenus")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposmenus))
            ' A Nothing argument leaves the existing reference in place.
            If (Not value Is Nothing) Then
                ' Binds a fresh or deserialized reference under Menus_GruposMenus. One already
                ' initialized for another entity is rejected.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposmenus)("calnoriaModel.Menus_GruposMenus", "gruposmenus", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "menus_permisos", "permisos")>
    Public Property permisos() As permisos
        Get
            ' Value is Nothing while no permission is linked or the reference has not been loaded.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("calnoriaModel.menus_permisos", "permisos").Value
        End Get
        Set(ByVal value As permisos)
            ' Linking or unlinking changes the relationship entry that the context saves with this
            ' menu.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("calnoriaModel.menus_permisos", "permisos").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property permisosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of permisos)
        Get
            ' Hidden from property grids by BrowsableAttribute(False). It returns the same
            ' reference the permisos property reads through.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("calnoriaModel.menus_permisos", "permisos")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of permisos))
            If (Not value Is Nothing) Then
                ' Uses the same relationship and role strings as the getter. They must stay
                ' identical for the reference to be found.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("calnoriaModel.menus_permisos", "permisos", value)
            End If
        End Set
    End Property

    #End Region

End Class
