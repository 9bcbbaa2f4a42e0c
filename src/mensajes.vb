'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="mensajes")>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
<Global.System.Serializable()>
Partial Public Class mensajes
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new mensajes object.
    '''</summary>
    '''<param name="idMensaje">Initial value of the idMensaje property.</param>
    Public Shared Function Createmensajes(ByVal idMensaje As Global.System.Int32) As mensajes
        ' Calls the parameterless Sub New, so the message already carries the idUsuario taken from
        ' Utilidades.idUsuario before its key is assigned.
        Dim mensajes As New mensajes()
        ' Only the key is set here, so every string and Nullable property stays Nothing. The
        ' assignment runs the guarded key setter. With idMensaje 5, it compares the default 0 with
        ' 5, finds them different and reports the change. With idMensaje 0, the guard skips every
        ' reporting step.
        mensajes.idMensaje = idMensaje
        ' The returned object belongs to no context. It is inserted only after a caller adds it to
        ' one and saves.
        Return mensajes
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idMensaje() As Global.System.Int32
        Get
            ' A new instance reads 0 here until the key is assigned through the setter or loaded
            ' from the store.
            Return _idMensaje
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Only the key setter compares before writing. Entity Framework refuses a reported
            ' change to the key of an entity it tracks in any state other than Added. Re-assigning
            ' the current key (7 over 7) must therefore skip the hooks and notifications rather
            ' than fail.
            If _idMensaje <> value Then
                ' This partial hook sees the incoming value before anything changes. When no other
                ' part of the class implements it, the call does nothing.
                OnidMensajeChanging(value)
                ' This must come before the write. The change tracker takes the still-current
                ' value as the original here, and PropertyChanging listeners observe the old
                ' value.
                ReportPropertyChanging("idMensaje")
                ' A non-nullable Int32 gives SetValidValue nothing to reject, so the value is
                ' stored unchanged.
                _idMensaje = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idMensaje")
                ' This follows the write so the tracker and PropertyChanged listeners see the new
                ' value. The string must equal the property name exactly for the tracker to find
                ' the member.
                ReportPropertyChanged("idMensaje")
                ' Runs last, so an implementation of this hook reads the value already stored and
                ' reported.
                OnidMensajeChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Key storage. Within this class only the guarded setter writes it, so each key change passes
    ''' through the reporting steps.
    ''' </summary>
    Private _idMensaje As Global.System.Int32
    Partial Private Sub OnidMensajeChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidMensajeChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Cuenta() As Global.System.String
        Get
            ' Nothing when the column held null or the value was never assigned, so callers must
            ' check before using string members.
            Return _Cuenta
        End Get
        Set(ByVal value As Global.System.String)
            ' Non-key setters have no equality check. Assigning the same text again still runs
            ' both hooks and raises both notifications.
            OnCuentaChanging(value)
            ReportPropertyChanging("Cuenta")
            ' True matches IsNullable:=True on the attribute, so SetValidValue accepts Nothing and
            ' stores it. With False, it would throw a ConstraintException on Nothing.
            _Cuenta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Cuenta")
            ReportPropertyChanged("Cuenta")
            OnCuentaChanged()
        End Set
    End Property
    Private _Cuenta As Global.System.String
    Partial Private Sub OnCuentaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCuentaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Destinatario() As Global.System.String
        Get
            Return _Destinatario
        End Get
        Set(ByVal value As Global.System.String)
            ' The order is the same as in every scalar setter: hook, changing notification,
            ' validated write, changed notification, hook. Moving the write before
            ' ReportPropertyChanging would let the tracker capture the new value as the original.
            OnDestinatarioChanging(value)
            ReportPropertyChanging("Destinatario")
            ' Nothing is permitted for the same reason as for Cuenta, so a row may be stored with
            ' Destinatario left as Nothing.
            _Destinatario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Destinatario")
            ReportPropertyChanged("Destinatario")
            OnDestinatarioChanged()
        End Set
    End Property
    Private _Destinatario As Global.System.String
    Partial Private Sub OnDestinatarioChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDestinatarioChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaAnulacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            ' Returns a Nullable(Of DateTime). HasValue is False until a date is assigned or
            ' loaded, so read Value only after checking it.
            Return _FechaAnulacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            OnFechaAnulacionChanging(value)
            ReportPropertyChanging("FechaAnulacion")
            ' The Nullable overload of SetValidValue accepts Nothing. Assigning Nothing clears the
            ' date, and it is stored as null.
            _FechaAnulacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAnulacion")
            ReportPropertyChanged("FechaAnulacion")
            OnFechaAnulacionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Nothing by default, because neither Createmensajes nor Sub New sets it.
    ''' </summary>
    Private _FechaAnulacion As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaAnulacionChanging(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaAnulacionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaAvisoError() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaAvisoError
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ' Runs on every assignment, even one that repeats the current date, because no
            ' comparison comes first.
            OnFechaAvisoErrorChanging(value)
            ReportPropertyChanging("FechaAvisoError")
            _FechaAvisoError = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAvisoError")
            ReportPropertyChanged("FechaAvisoError")
            OnFechaAvisoErrorChanged()
        End Set
    End Property
    Private _FechaAvisoError As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaAvisoErrorChanging(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaAvisoErrorChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaCreacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            ' Neither Createmensajes nor Sub New fills this in. A caller that wants a creation
            ' date must assign it explicitly.
            Return _FechaCreacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            OnFechaCreacionChanging(value)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
            OnFechaCreacionChanged()
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaCreacionChanging(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaCreacionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaEnvio() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaEnvio
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            OnFechaEnvioChanging(value)
            ReportPropertyChanging("FechaEnvio")
            ' Stored as given, with no comparison against FechaCreacion or any other date. No
            ' ordering between these timestamps is enforced here.
            _FechaEnvio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaEnvio")
            ReportPropertyChanged("FechaEnvio")
            OnFechaEnvioChanged()
        End Set
    End Property
    Private _FechaEnvio As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaEnvioChanging(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaEnvioChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaUltimoIntento() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaUltimoIntento
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            OnFechaUltimoIntentoChanging(value)
            ReportPropertyChanging("FechaUltimoIntento")
            ' After this write, the previous date remains only as the original value the tracker
            ' captured in ReportPropertyChanging.
            _FechaUltimoIntento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaUltimoIntento")
            ReportPropertyChanged("FechaUltimoIntento")
            OnFechaUltimoIntentoChanged()
        End Set
    End Property
    Private _FechaUltimoIntento As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaUltimoIntentoChanging(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaUltimoIntentoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idAlumno() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idAlumno
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            OnidAlumnoChanging(value)
            ReportPropertyChanging("idAlumno")
            _idAlumno = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
            OnidAlumnoChanged()
        End Set
    End Property
    Private _idAlumno As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidAlumnoChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidAlumnoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Mensaje() As Global.System.String
        Get
            Return _Mensaje
        End Get
        Set(ByVal value As Global.System.String)
            OnMensajeChanging(value)
            ReportPropertyChanging("Mensaje")
            ' The setter applies no length limit. A limit on the column would only take effect
            ' when changes are saved.
            _Mensaje = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Mensaje")
            ReportPropertyChanged("Mensaje")
            OnMensajeChanged()
        End Set
    End Property
    Private _Mensaje As Global.System.String
    Partial Private Sub OnMensajeChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnMensajeChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Remitente() As Global.System.String
        Get
            Return _Remitente
        End Get
        Set(ByVal value As Global.System.String)
            OnRemitenteChanging(value)
            ReportPropertyChanging("Remitente")
            _Remitente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Remitente")
            ReportPropertyChanged("Remitente")
            OnRemitenteChanged()
        End Set
    End Property
    Private _Remitente As Global.System.String
    Partial Private Sub OnRemitenteChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnRemitenteChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RespuestaServicio() As Global.System.String
        Get
            Return _RespuestaServicio
        End Get
        Set(ByVal value As Global.System.String)
            OnRespuestaServicioChanging(value)
            ReportPropertyChanging("RespuestaServicio")
            ' Nothing and an empty string are distinct values, and both are stored exactly as
            ' given.
            _RespuestaServicio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "RespuestaServicio")
            ReportPropertyChanged("RespuestaServicio")
            OnRespuestaServicioChanged()
        End Set
    End Property
    Private _RespuestaServicio As Global.System.String
    Partial Private Sub OnRespuestaServicioChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnRespuestaServicioChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Aplicacion() As Global.System.String
        Get
            Return _Aplicacion
        End Get
        Set(ByVal value As Global.System.String)
            OnAplicacionChanging(value)
            ReportPropertyChanging("Aplicacion")
            ' Same nullable-string rule as Cuenta: True lets Nothing through.
            _Aplicacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
            OnAplicacionChanged()
        End Set
    End Property
    Private _Aplicacion As Global.System.String
    Partial Private Sub OnAplicacionChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnAplicacionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idAplicacion() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idAplicacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            OnidAplicacionChanging(value)
            ReportPropertyChanging("idAplicacion")
            ' Accepts any Int32 or Nothing, with no lookup of a matching record.
            _idAplicacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
            OnidAplicacionChanged()
        End Set
    End Property
    Private _idAplicacion As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidAplicacionChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidAplicacionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idUsuario() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Starts as whatever Utilidades.idUsuario held when this object was constructed. It
            ' changes only when later assigned or loaded.
            Return _idUsuario
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Sub New also reaches this setter, before the object belongs to any context. At that
            ' point nothing can have subscribed to its events yet.
            OnidUsuarioChanging(value)
            ReportPropertyChanging("idUsuario")
            _idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
            OnidUsuarioChanged()
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidUsuarioChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    #End Region

    #Region "Navigation Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "mensajes_alumnos", "alumnos")>
    Public Property alumnos() As alumnos
        Get
            ' The relationship name and role strings must match the association in the
            ' calnoriaModel model exactly. The related entity is resolved by these names alone.
            ' Value is Nothing when the reference holds no entity.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.mensajes_alumnos", "alumnos").Value
        End Get
        Set(ByVal value As alumnos)
            ' Assigning an entity links this message to it through mensajes_alumnos, and assigning
            ' Nothing removes the link. Entities attached to different contexts cannot be linked,
            ' and the assignment throws.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.mensajes_alumnos", "alumnos").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property alumnosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of alumnos)
        Get
            ' Returns the EntityReference rather than the entity. Callers can then call Load, test
            ' IsLoaded or read EntityKey without going through Value.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.mensajes_alumnos", "alumnos")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of alumnos))
            ' A Nothing argument is ignored and the current reference stays. Otherwise the given
            ' reference is bound to this entity, as happens when DataContract deserialization
            ' restores it.
            If (Not value Is Nothing) Then
                ' InitializeRelatedReference rejects a reference already initialized for another
                ' entity. Only a fresh or deserialized reference can be handed in.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.mensajes_alumnos", "alumnos", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "mensajes_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' DataContract serialization includes the linked user, while XmlSerializer and SOAP
            ' formatting skip it. Value is Nothing until the reference is loaded or set.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.mensajes_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            ' As with alumnos, Nothing unlinks the user, and an entity from a different context
            ' cannot be linked.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.mensajes_usuarios", "usuarios").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            ' BrowsableAttribute(False) hides this from property grids. Code still receives the
            ' same reference object that the usuarios property reads through.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.mensajes_usuarios", "usuarios")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios))
            If (Not value Is Nothing) Then
                ' The relationship and role strings repeat the getter's and must stay identical
                ' for the reference to be found.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.mensajes_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    #End Region
''' <summary>
''' Every new message, including those from Createmensajes, takes the user id held by Utilidades at
''' construction time. DataContract deserialization creates objects without running constructors, so
''' this does not apply to deserialized messages.
''' </summary>
Sub New()
        ' Runs through the full idUsuario setter. A query that loads a row assigns the stored
        ' idUsuario afterwards, which replaces this value.
        idUsuario = Utilidades.idUsuario
    End Sub
End Class
