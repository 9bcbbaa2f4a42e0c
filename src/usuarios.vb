' Defines an Entity Framework ObjectContext entity whose scalar columns live in private fields and
' whose related rows live only in the relationship manager inherited from EntityObject. Every
' scalar setter follows the same order: ReportPropertyChanging, then the write through
' StructuralObject.SetValidValue, then ReportPropertyChanged. The tracker therefore sees the old
' value before it is replaced and the new one after. Navigation properties keep no state of their
' own. Each one casts Me to IEntityWithRelationships and asks the relationship manager for the
' collection or reference named by an association and an end role. Many associations point at the
' same target type, so those strings, not the property types, decide which relationship a property
' reads or writes.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="usuarios")> _
<DataContract(IsReference:=True)> _
Public Class usuarios
    Inherits EntityObject

    ''' <summary>
    ''' Entity Framework ObjectContext entity for the usuarios type of calnoriaModel. Every string
    ''' handed to ReportPropertyChanging, ReportPropertyChanged and the relationship manager must
    ''' match the model metadata exactly; a mismatch is rejected at run time, not at compile time.
    ''' DataContract with IsReference:=True keeps object identity when the user is serialized. A
    ''' user reached again through one of its related students, invoices or receipts is therefore
    ''' written as a reference instead of being serialized again in a loop. Navigation properties
    ''' carry XmlIgnore and SoapIgnore but also DataMember, so only data-contract serialization
    ''' includes related rows. Createusuarios sets the key and nothing else. The strings stay
    ''' Nothing, every nullable number and the remote-access flag stay Nothing, and no related
    ''' entity is attached.
    ''' </summary>
    Public Shared Function Createusuarios(ByVal idUsuario As Global.System.Int32) As usuarios
        ' A plain New creates an entity that no context tracks yet, so the key assignment below
        ' cannot be refused by a change tracker.
        Dim usuarios As New usuarios()
        ' Goes through the idUsuario property rather than the field, so PropertyChanging and
        ' PropertyChanged fire once. Passing 0 fires nothing, because a new instance already holds
        ' 0 and the setter skips equal values.
        usuarios.idUsuario = idUsuario

        Return usuarios
    End Function

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idUsuario() As Global.System.Int32
        Get
            ' Returns the stored key. A new instance holds 0 until Createusuarios or the setter
            ' assigns another value.
            Return Me._idUsuario
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Only a real change is reported. Reassigning the current key, such as 7 over 7, skips
            ' both notifications, so such an assignment never reaches the change tracker's
            ' handling of key edits.
            If (Me._idUsuario <> value) Then
                ' Must run before the field changes, so the tracker can still read the original
                ' key. If this call throws, the field keeps its old value because the write below
                ' is never reached.
                Me.ReportPropertyChanging("idUsuario")
                ' The Int32 overload of SetValidValue has no null case to check and returns the
                ' value unchanged.
                Me._idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
                ' Raised only after the field holds the new key, so PropertyChanged handlers
                ' reading idUsuario see the updated value.
                Me.ReportPropertyChanged("idUsuario")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for the key. Within this class only the setter above writes it, so every key
    ''' change passes through the equality test and both notifications.
    ''' </summary>
    Private _idUsuario As Global.System.Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Usuario() As Global.System.String
        Get
            ' Returns Nothing for a row whose column is null, and for any instance built by
            ' Createusuarios until a value is assigned.
            Return Me._Usuario
        End Get
        Set(ByVal value As Global.System.String)
            ' Unlike the key setter there is no equality test, so assigning the same string again
            ' still raises PropertyChanging and PropertyChanged and reports a change.
            Me.ReportPropertyChanging("Usuario")
            ' The True argument marks the property nullable, so SetValidValue accepts Nothing.
            ' With False it would raise a ConstraintException for Nothing instead of storing it.
            Me._Usuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Usuario")
            ' Raised after the write, so listeners reading Usuario get the new text.
            Me.ReportPropertyChanged("Usuario")
        End Set
    End Property
    ''' <summary>
    ''' Holds the text exactly as given. Nothing in this class trims it, checks its length or
    ''' changes its case.
    ''' </summary>
    Private _Usuario As Global.System.String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Nombre() As Global.System.String
        Get
            ' Returns the stored name unchanged, or Nothing when it was never set.
            Return Me._Nombre
        End Get
        Set(ByVal value As Global.System.String)
            ' Reported on every assignment, including one that repeats the current value.
            Me.ReportPropertyChanging("Nombre")
            ' Nothing passes because of the nullable flag True. The string is not trimmed or
            ' length-checked here, so any limit is enforced only when the row is saved.
            Me._Nombre = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Nombre")
            ' Completes the Changing/Changed pair around the write above.
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    ''' <summary>
    ''' Written only through the Nombre setter within this class.
    ''' </summary>
    Private _Nombre As Global.System.String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property SHA1Passwd() As Global.System.String
        Get
            ' Returns whatever string was stored. No hashing or comparison happens in this class,
            ' so callers must hand in the exact value they want persisted and compare it
            ' themselves.
            Return Me._SHA1Passwd
        End Get
        Set(ByVal value As Global.System.String)
            ' Same change-report order as the other scalar setters: Changing, write, Changed.
            Me.ReportPropertyChanging("SHA1Passwd")
            ' Accepted as given, Nothing included. No format or length check is applied to the
            ' value.
            Me._SHA1Passwd = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "SHA1Passwd")
            ' Raised after the new value is in the field.
            Me.ReportPropertyChanged("SHA1Passwd")
        End Set
    End Property
    Private _SHA1Passwd As Global.System.String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idGrupobd() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Nothing means no value. HasValue separates a stored 0 from an unset field, so
            ' callers must not read Value without checking it.
            Return Me._idGrupobd
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Reported even when the new nullable value equals the old one, for example Nothing
            ' over Nothing.
            Me.ReportPropertyChanging("idGrupobd")
            ' The Nullable(Of Int32) overload of SetValidValue accepts Nothing as a valid value,
            ' which is why no nullable flag is passed here as it is for the strings.
            Me._idGrupobd = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idGrupobd")
            ' Listeners see the new value, which may be Nothing.
            Me.ReportPropertyChanged("idGrupobd")
        End Set
    End Property
    ''' <summary>
    ''' Defaults to Nothing, not 0, for a new instance.
    ''' </summary>
    Private _idGrupobd As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idGrupo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Independent of idGrupobd. The two are separate nullable numbers, and this class
            ' keeps no rule tying one to the other.
            Return Me._idGrupo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Raised on every assignment, equal values included.
            Me.ReportPropertyChanging("idGrupo")
            ' Any Int32 or Nothing is stored unchanged.
            Me._idGrupo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idGrupo")
            ' Raised after the field write.
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TipoFiltro() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' No range is enforced on TipoFiltro. Any Int32, negative values included, or Nothing
            ' is stored.
            Return Me._TipoFiltro
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Precedes the write so the tracker can read the previous value.
            Me.ReportPropertyChanging("TipoFiltro")
            ' SetValidValue returns the nullable value as passed, with no range check.
            Me._TipoFiltro = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "TipoFiltro")
            ' Raised once the new value is in place.
            Me.ReportPropertyChanged("TipoFiltro")
        End Set
    End Property
    Private _TipoFiltro As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idCajaPredeterminada() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' This number and the cajas navigation property are separate members. Nothing in this
            ' class copies one into the other when either changes.
            Return Me._idCajaPredeterminada
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Reported before the write, as in every scalar setter.
            Me.ReportPropertyChanging("idCajaPredeterminada")
            ' Nothing is accepted and stored as an absent value.
            Me._idCajaPredeterminada = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCajaPredeterminada")
            ' Raised after the write.
            Me.ReportPropertyChanged("idCajaPredeterminada")
        End Set
    End Property
    Private _idCajaPredeterminada As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idCuentaCorreo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Kept apart from the cuentascorreo navigation property. This class never synchronises
            ' the two.
            Return Me._idCuentaCorreo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Reported before the write so the old value is still readable.
            Me.ReportPropertyChanging("idCuentaCorreo")
            ' Stores the number or Nothing unchanged.
            Me._idCuentaCorreo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCuentaCorreo")
            ' Completes the change pair.
            Me.ReportPropertyChanged("idCuentaCorreo")
        End Set
    End Property
    Private _idCuentaCorreo As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property PermisoConexionesRemotas() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            ' Has three states: True, False and Nothing. Callers must decide how Nothing counts;
            ' for example, GetValueOrDefault() turns Nothing into False.
            Return Me._PermisoConexionesRemotas
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
            ' Reported before the write, so the tracker still sees the previous value.
            Me.ReportPropertyChanging("PermisoConexionesRemotas")
            ' The Nullable(Of Boolean) overload accepts Nothing alongside True and False.
            Me._PermisoConexionesRemotas = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PermisoConexionesRemotas")
            ' Raised after the write, with the new state visible.
            Me.ReportPropertyChanged("PermisoConexionesRemotas")
        End Set
    End Property
    ''' <summary>
    ''' Nothing by default, so a new instance is neither granted nor denied until a value is set.
    ''' </summary>
    Private _PermisoConexionesRemotas As Global.System.Nullable(Of Global.System.Boolean)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "albaranestrabajo_creador", "albaranestrabajo")> _
    Public Property albaranestrabajo() As EntityCollection(Of albaranestrabajo)
        Get
            ' GetRelatedCollection creates the collection on first access, so this getter returns
            ' an empty collection rather than Nothing for a new entity. The association name here
            ' carries the calnoriaModel prefix, which the attribute above passes as a separate
            ' argument.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of albaranestrabajo)("calnoriaModel.albaranestrabajo_creador", "albaranestrabajo")
        End Get
        Set(value As EntityCollection(Of albaranestrabajo))
            ' A Nothing assignment is silently ignored, so the collection cannot be cleared by
            ' setting the property. Remove its items instead.
            If value IsNot Nothing Then
                ' Registers the supplied collection as this entity's end of the association. A
                ' data-contract deserializer takes this path when it sets the DataMember.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of albaranestrabajo)("calnoriaModel.albaranestrabajo_creador", "albaranestrabajo", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "albaranestrabajo_modificador", "albaranestrabajo")> _
    Public Property albaranestrabajo1() As EntityCollection(Of albaranestrabajo)
        Get
            ' Same target type as albaranestrabajo but a different association. The suffix 1 is
            ' the only difference in the property name, so the association string decides which
            ' role these rows fill.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of albaranestrabajo)("calnoriaModel.albaranestrabajo_modificador", "albaranestrabajo")
        End Get
        Set(value As EntityCollection(Of albaranestrabajo))
            ' Ignores Nothing, like every navigation setter in this class.
            If value IsNot Nothing Then
                ' Uses the modificador association. Registering a collection here under the
                ' creador string would attach the rows to the other relationship.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of albaranestrabajo)("calnoriaModel.albaranestrabajo_modificador", "albaranestrabajo", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_usuarioscreadores", "alumnos")> _
    Public Property alumnos() As EntityCollection(Of alumnos)
        Get
            ' alumnos and alumnos1 split the same target type across two associations. Adding an
            ' alumnos row to the wrong collection sets the wrong relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnos)("calnoriaModel.alumnos_usuarioscreadores", "alumnos")
        End Get
        Set(value As EntityCollection(Of alumnos))
            ' Nothing leaves the current collection in place.
            If value IsNot Nothing Then
                ' Hands the collection to the relationship manager under the usuarioscreadores
                ' association.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnos)("calnoriaModel.alumnos_usuarioscreadores", "alumnos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_usuariosmodificadores", "alumnos")> _
    Public Property alumnos1() As EntityCollection(Of alumnos)
        Get
            ' Reads the usuariosmodificadores association. Its contents are independent of
            ' alumnos, and the same row may appear in both.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnos)("calnoriaModel.alumnos_usuariosmodificadores", "alumnos")
        End Get
        Set(value As EntityCollection(Of alumnos))
            ' Ignores Nothing so a deserializer or caller cannot detach the collection by
            ' assignment.
            If value IsNot Nothing Then
                ' Registers the collection for the modifier association only.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnos)("calnoriaModel.alumnos_usuariosmodificadores", "alumnos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_usuarioscreadores", "alumnoslistaespera")> _
    Public Property alumnoslistaespera() As EntityCollection(Of alumnoslistaespera)
        Get
            ' Created on first access like every collection here, so a new entity gets an empty
            ' collection rather than Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_usuarioscreadores", "alumnoslistaespera")
        End Get
        Set(value As EntityCollection(Of alumnoslistaespera))
            ' A Nothing value is discarded without error.
            If value IsNot Nothing Then
                ' The association string ends in usuarioscreadores and must match the model text
                ' exactly, including case.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_usuarioscreadores", "alumnoslistaespera", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_usuariosmodificadores", "alumnoslistaespera")> _
    Public Property alumnoslistaespera1() As EntityCollection(Of alumnoslistaespera)
        Get
            ' The second alumnoslistaespera association. The suffix 1 marks only a different
            ' association, not a different type.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_usuariosmodificadores", "alumnoslistaespera")
        End Get
        Set(value As EntityCollection(Of alumnoslistaespera))
            ' Nothing is ignored.
            If value IsNot Nothing Then
                ' Registers under usuariosmodificadores. Swapping strings with the property above
                ' would exchange the two roles without any compile error.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_usuariosmodificadores", "alumnoslistaespera", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "autorizacionesusuarios_usuarios", "autorizacionesusuarios")> _
    Public Property autorizacionesusuarios() As EntityCollection(Of autorizacionesusuarios)
        Get
            ' Holds the autorizacionesusuarios rows linked through the
            ' autorizacionesusuarios_usuarios association. It is empty for a new entity until rows
            ' are added or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of autorizacionesusuarios)("calnoriaModel.autorizacionesusuarios_usuarios", "autorizacionesusuarios")
        End Get
        Set(value As EntityCollection(Of autorizacionesusuarios))
            ' Nothing is ignored, leaving the existing collection untouched.
            If value IsNot Nothing Then
                ' Registers the supplied collection under the same association string the getter
                ' reads, so the two always address one relationship.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of autorizacionesusuarios)("calnoriaModel.autorizacionesusuarios_usuarios", "autorizacionesusuarios", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "avisos_usuarios", "avisos")> _
    Public Property avisos() As EntityCollection(Of avisos)
        Get
            ' Returns the avisos related through avisos_usuarios. There is only one association to
            ' this type, so no suffixed twin exists.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisos)("calnoriaModel.avisos_usuarios", "avisos")
        End Get
        Set(value As EntityCollection(Of avisos))
            ' A Nothing assignment does nothing.
            If value IsNot Nothing Then
                ' Hands the collection to the relationship manager for avisos_usuarios.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisos)("calnoriaModel.avisos_usuarios", "avisos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "Usuarios_CajaPredeterminada", "cajas")> _
    Public Property cajas() As cajas
        Get
            ' Value is Nothing when no related cajas entity is available, so callers must check
            ' before reading members.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("calnoriaModel.Usuarios_CajaPredeterminada", "cajas").Value
        End Get
        Set(value As cajas)
            ' Assigning Nothing here clears the relationship. The cajasReference setter below
            ' ignores Nothing instead.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("calnoriaModel.Usuarios_CajaPredeterminada", "cajas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designers and property grids by Browsable(False). It is still a DataMember, so
    ''' data-contract serialization carries the reference object alongside cajas.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property cajasReference() As EntityReference(Of cajas)
        Get
            ' Returns the EntityReference itself, which exposes Load and the related EntityKey
            ' without going through Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("calnoriaModel.Usuarios_CajaPredeterminada", "cajas")
        End Get
        Set(value As EntityReference(Of cajas))
            ' Nothing is ignored, so a reference cannot be removed by assigning Nothing to this
            ' property; set cajas to Nothing for that.
            If value IsNot Nothing Then
                ' Attaches the supplied reference object under Usuarios_CajaPredeterminada, the
                ' route a deserializer uses when it restores this member.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("calnoriaModel.Usuarios_CajaPredeterminada", "cajas", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "centrosacademicosautorizados_usuarios", "centrosacademicosautorizados")> _
    Public Property centrosacademicosautorizados() As EntityCollection(Of centrosacademicosautorizados)
        Get
            ' Collection of centrosacademicosautorizados rows for the
            ' centrosacademicosautorizados_usuarios association, created empty on first access.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of centrosacademicosautorizados)("calnoriaModel.centrosacademicosautorizados_usuarios", "centrosacademicosautorizados")
        End Get
        Set(value As EntityCollection(Of centrosacademicosautorizados))
            ' Nothing is ignored.
            If value IsNot Nothing Then
                ' Registers the given collection for that association.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of centrosacademicosautorizados)("calnoriaModel.centrosacademicosautorizados_usuarios", "centrosacademicosautorizados", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clientes_usuarioscreadores", "clientes")> _
    Public Property clientes() As EntityCollection(Of clientes)
        Get
            ' The clientes_usuarioscreadores association. clientes1 uses a second association to
            ' the same type.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clientes)("calnoriaModel.clientes_usuarioscreadores", "clientes")
        End Get
        Set(value As EntityCollection(Of clientes))
            ' Nothing leaves the existing collection.
            If value IsNot Nothing Then
                ' Same association string as the getter, which keeps read and write on one
                ' relationship.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clientes)("calnoriaModel.clientes_usuarioscreadores", "clientes", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clientes_usuariosmodificadores", "clientes")> _
    Public Property clientes1() As EntityCollection(Of clientes)
        Get
            ' Reads clientes_usuariosmodificadores. Only the string separates it from clientes
            ' above.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clientes)("calnoriaModel.clientes_usuariosmodificadores", "clientes")
        End Get
        Set(value As EntityCollection(Of clientes))
            ' Ignores Nothing.
            If value IsNot Nothing Then
                ' Registers the collection for the modificadores association.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clientes)("calnoriaModel.clientes_usuariosmodificadores", "clientes", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "usuarios_cuentascorreo", "cuentascorreo")> _
    Public Property cuentascorreo() As cuentascorreo
        Get
            ' Nothing when no cuentascorreo is related. The association name starts with usuarios_
            ' here, so its order differs from most other association names in this class.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("calnoriaModel.usuarios_cuentascorreo", "cuentascorreo").Value
        End Get
        Set(value As cuentascorreo)
            ' Setting Nothing clears the link. Setting an entity replaces any previous one,
            ' because the reference holds at most one entity.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("calnoriaModel.usuarios_cuentascorreo", "cuentascorreo").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides it from designers. DataMember still lets data-contract serialization
    ''' include the reference object.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property cuentascorreoReference() As EntityReference(Of cuentascorreo)
        Get
            ' Gives access to the reference object, for Load and for its EntityKey, when Value
            ' alone is not enough.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("calnoriaModel.usuarios_cuentascorreo", "cuentascorreo")
        End Get
        Set(value As EntityReference(Of cuentascorreo))
            ' Nothing is ignored, as for cajasReference.
            If value IsNot Nothing Then
                ' Attaches the supplied reference under usuarios_cuentascorreo.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentascorreo)("calnoriaModel.usuarios_cuentascorreo", "cuentascorreo", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_creadores", "facturas")> _
    Public Property facturas() As EntityCollection(Of facturas)
        Get
            ' facturas rows linked through facturas_creadores. The association name has no
            ' usuarios part, so only this string identifies it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturas)("calnoriaModel.facturas_creadores", "facturas")
        End Get
        Set(value As EntityCollection(Of facturas))
            ' Nothing is ignored.
            If value IsNot Nothing Then
                ' Registers the collection for facturas_creadores.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturas)("calnoriaModel.facturas_creadores", "facturas", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_modificadores", "facturas")> _
    Public Property facturas1() As EntityCollection(Of facturas)
        Get
            ' The facturas_modificadores association to the same type. The suffix 1 is the only
            ' difference in the property name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturas)("calnoriaModel.facturas_modificadores", "facturas")
        End Get
        Set(value As EntityCollection(Of facturas))
            ' Ignores Nothing.
            If value IsNot Nothing Then
                ' Registers the collection for the modificadores association.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturas)("calnoriaModel.facturas_modificadores", "facturas", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "familias_usuarioscreadores", "familias")> _
    Public Property familias() As EntityCollection(Of familias)
        Get
            ' familias_usuarioscreadores association, empty until rows are added or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of familias)("calnoriaModel.familias_usuarioscreadores", "familias")
        End Get
        Set(value As EntityCollection(Of familias))
            ' Nothing is discarded.
            If value IsNot Nothing Then
                ' Registers under the creadores association string.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of familias)("calnoriaModel.familias_usuarioscreadores", "familias", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "familias_usuariosmodificadores", "familias")> _
    Public Property familias1() As EntityCollection(Of familias)
        Get
            ' The familias_usuariosmodificadores association. Its rows are tracked separately from
            ' familias.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of familias)("calnoriaModel.familias_usuariosmodificadores", "familias")
        End Get
        Set(value As EntityCollection(Of familias))
            ' Nothing leaves the collection as it was.
            If value IsNot Nothing Then
                ' Registers under the modificadores string.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of familias)("calnoriaModel.familias_usuariosmodificadores", "familias", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "Usuarios_Grupobd", "grupobd")> _
    Public Property grupobd() As grupobd
        Get
            ' Returns the related grupobd or Nothing. This getter neither reads nor writes
            ' idGrupobd.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("calnoriaModel.Usuarios_Grupobd", "grupobd").Value
        End Get
        Set(value As grupobd)
            ' Assigning Nothing removes the relationship. Assigning an entity replaces the current
            ' one.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("calnoriaModel.Usuarios_Grupobd", "grupobd").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designers but serialized as a DataMember together with grupobd.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property grupobdReference() As EntityReference(Of grupobd)
        Get
            ' Returns the reference for Usuarios_Grupobd itself, useful for Load or for its
            ' EntityKey.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("calnoriaModel.Usuarios_Grupobd", "grupobd")
        End Get
        Set(value As EntityReference(Of grupobd))
            ' Nothing is ignored.
            If value IsNot Nothing Then
                ' Attaches a supplied reference, for example one rebuilt by a deserializer.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of grupobd)("calnoriaModel.Usuarios_Grupobd", "grupobd", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "Usuarios_GruposUsuarios", "gruposusuarios")> _
    Public Property gruposusuarios() As gruposusuarios
        Get
            ' Related gruposusuarios entity or Nothing. It is unrelated in code to idGrupo, which
            ' this getter never touches.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("calnoriaModel.Usuarios_GruposUsuarios", "gruposusuarios").Value
        End Get
        Set(value As gruposusuarios)
            ' Nothing clears the relationship, and an entity replaces the current one.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("calnoriaModel.Usuarios_GruposUsuarios", "gruposusuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) keeps it out of designers, while DataMember still serializes it.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property gruposusuariosReference() As EntityReference(Of gruposusuarios)
        Get
            ' Returns the EntityReference for Usuarios_GruposUsuarios.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("calnoriaModel.Usuarios_GruposUsuarios", "gruposusuarios")
        End Get
        Set(value As EntityReference(Of gruposusuarios))
            ' Nothing is ignored, so it cannot be used to remove the link.
            If value IsNot Nothing Then
                ' Attaches the supplied reference under the same association string as the getter.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposusuarios)("calnoriaModel.Usuarios_GruposUsuarios", "gruposusuarios", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "informesacademicos_usuarios", "informesacademicos")> _
    Public Property informesacademicos() As EntityCollection(Of informesacademicos)
        Get
            ' informesacademicos rows through informesacademicos_usuarios, created empty on first
            ' access.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of informesacademicos)("calnoriaModel.informesacademicos_usuarios", "informesacademicos")
        End Get
        Set(value As EntityCollection(Of informesacademicos))
            ' Nothing is ignored.
            If value IsNot Nothing Then
                ' Registers the collection for informesacademicos_usuarios.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of informesacademicos)("calnoriaModel.informesacademicos_usuarios", "informesacademicos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_creador", "matriculas")> _
    Public Property matriculas() As EntityCollection(Of matriculas)
        Get
            ' matriculas_creador association. The role word is singular here, unlike the
            ' usuarioscreadores names used elsewhere.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_creador", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            ' Ignores Nothing.
            If value IsNot Nothing Then
                ' Registers the collection under matriculas_creador.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_creador", "matriculas", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_modificador", "matriculas")> _
    Public Property matriculas1() As EntityCollection(Of matriculas)
        Get
            ' matriculas_modificador association to the same type as matriculas.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_modificador", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            ' Nothing leaves the collection unchanged.
            If value IsNot Nothing Then
                ' Registers the collection under the modificador string.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_modificador", "matriculas", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "mensajes_usuarios", "mensajes")> _
    Public Property mensajes() As EntityCollection(Of mensajes)
        Get
            ' mensajes rows related through mensajes_usuarios.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of mensajes)("calnoriaModel.mensajes_usuarios", "mensajes")
        End Get
        Set(value As EntityCollection(Of mensajes))
            ' Nothing is ignored.
            If value IsNot Nothing Then
                ' Registers the collection for mensajes_usuarios.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of mensajes)("calnoriaModel.mensajes_usuarios", "mensajes", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "fk_movimientoscaja_usuarios", "movimientoscaja")> _
    Public Property movimientoscaja() As EntityCollection(Of movimientoscaja)
        Get
            ' The association name starts with lowercase fk_, and the string must keep that exact
            ' form to match the model.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientoscaja)("calnoriaModel.fk_movimientoscaja_usuarios", "movimientoscaja")
        End Get
        Set(value As EntityCollection(Of movimientoscaja))
            ' A Nothing value is discarded.
            If value IsNot Nothing Then
                ' Registers the collection under fk_movimientoscaja_usuarios.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientoscaja)("calnoriaModel.fk_movimientoscaja_usuarios", "movimientoscaja", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "movimientosproductos_usuarios", "movimientosproductos")> _
    Public Property movimientosproductos() As EntityCollection(Of movimientosproductos)
        Get
            ' movimientosproductos rows through movimientosproductos_usuarios, empty for a new
            ' entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientosproductos)("calnoriaModel.movimientosproductos_usuarios", "movimientosproductos")
        End Get
        Set(value As EntityCollection(Of movimientosproductos))
            ' Ignores Nothing.
            If value IsNot Nothing Then
                ' Registers the collection for movimientosproductos_usuarios.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientosproductos)("calnoriaModel.movimientosproductos_usuarios", "movimientosproductos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "profesores_usuarios", "profesores")> _
    Public Property profesores() As EntityCollection(Of profesores)
        Get
            ' Uses profesores_usuarios, the first of three associations to profesores. The other
            ' two are usuarioscreadores and usuariosmodificadores.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of profesores)("calnoriaModel.profesores_usuarios", "profesores")
        End Get
        Set(value As EntityCollection(Of profesores))
            ' Nothing is ignored.
            If value IsNot Nothing Then
                ' Registers the collection for profesores_usuarios.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of profesores)("calnoriaModel.profesores_usuarios", "profesores", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "profesores_usuarioscreadores", "profesores")> _
    Public Property profesores1() As EntityCollection(Of profesores)
        Get
            ' profesores1 maps to profesores_usuarioscreadores. The numeric suffixes follow no
            ' naming rule, so check the association string before using it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of profesores)("calnoriaModel.profesores_usuarioscreadores", "profesores")
        End Get
        Set(value As EntityCollection(Of profesores))
            ' Ignores Nothing.
            If value IsNot Nothing Then
                ' Registers the collection under the usuarioscreadores association.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of profesores)("calnoriaModel.profesores_usuarioscreadores", "profesores", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "profesores_usuariosmodificadores", "profesores")> _
    Public Property profesores2() As EntityCollection(Of profesores)
        Get
            ' profesores2 maps to profesores_usuariosmodificadores, the third association to the
            ' same type.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of profesores)("calnoriaModel.profesores_usuariosmodificadores", "profesores")
        End Get
        Set(value As EntityCollection(Of profesores))
            ' Nothing leaves the collection in place.
            If value IsNot Nothing Then
                ' Registers the collection under the usuariosmodificadores string.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of profesores)("calnoriaModel.profesores_usuariosmodificadores", "profesores", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "recibos_usuariocreador", "recibos")> _
    Public Property recibos() As EntityCollection(Of recibos)
        Get
            ' recibos_usuariocreador association, with a singular usuario in its name, unlike most
            ' other creator associations here.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("calnoriaModel.recibos_usuariocreador", "recibos")
        End Get
        Set(value As EntityCollection(Of recibos))
            ' Ignores Nothing.
            If value IsNot Nothing Then
                ' Registers the collection for recibos_usuariocreador.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("calnoriaModel.recibos_usuariocreador", "recibos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "recibos_usuariomodificador", "recibos")> _
    Public Property recibos1() As EntityCollection(Of recibos)
        Get
            ' recibos_usuariomodificador association to the same type as recibos.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("calnoriaModel.recibos_usuariomodificador", "recibos")
        End Get
        Set(value As EntityCollection(Of recibos))
            ' Nothing is ignored.
            If value IsNot Nothing Then
                ' Registers the collection for recibos_usuariomodificador.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("calnoriaModel.recibos_usuariomodificador", "recibos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "temarioclases_usuarios", "temarioclases_obsoleto")> _
    Public Property temarioclases_obsoleto() As EntityCollection(Of temarioclases_obsoleto)
        Get
            ' The association is temarioclases_usuarios, but its target end role is
            ' temarioclases_obsoleto. Both strings must keep exactly these forms even though they
            ' differ.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of temarioclases_obsoleto)("calnoriaModel.temarioclases_usuarios", "temarioclases_obsoleto")
        End Get
        Set(value As EntityCollection(Of temarioclases_obsoleto))
            ' Ignores Nothing, like every collection setter in this class.
            If value IsNot Nothing Then
                ' Registers the collection with the same association and end role strings the
                ' getter uses.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of temarioclases_obsoleto)("calnoriaModel.temarioclases_usuarios", "temarioclases_obsoleto", value)
            End If
        End Set
    End Property

End Class
