'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="mensajesagrupos")>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
<Global.System.Serializable()>
Partial Public Class mensajesagrupos
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    #Region "Factory Method"

    '''<summary>
    ''' Create a new mensajesagrupos object.
    '''</summary>
    '''<param name="idMensaje">Initial value of the idMensaje property.</param>
    Public Shared Function Createmensajesagrupos(ByVal idMensaje As Global.System.Int32) As mensajesagrupos
        ' Only the parameterless constructor and the key are involved. Every other property starts
        ' as Nothing.
        Dim mensajesagrupos As New mensajesagrupos()
        ' Goes through the guarded key setter. A key of 0 equals the default, so no change is
        ' reported for it.
        mensajesagrupos.idMensaje = idMensaje
        ' Returned without a context. A caller must add it to one for it to be saved.
        Return mensajesagrupos
    End Function

    #End Region

    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idMensaje() As Global.System.Int32
        Get
            ' Reads 0 on a fresh instance until assigned or loaded.
            Return _idMensaje
        End Get
        Set(ByVal value As Global.System.Int32)
            ' The comparison keeps a re-assignment of the current key from reaching
            ' ReportPropertyChanging. Entity Framework rejects that call for keys of tracked
            ' entities not in the Added state.
            If _idMensaje <> value Then
                OnidMensajeChanging(value)
                ' Reports before the write so the previous key is captured as the original value.
                ReportPropertyChanging("idMensaje")
                ' An Int32 cannot be invalid for SetValidValue, so the value is stored as is.
                _idMensaje = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idMensaje")
                ' Raised after storage, so PropertyChanged handlers read the new key.
                ReportPropertyChanged("idMensaje")
                OnidMensajeChanged()
            End If
        End Set
    End Property
    Private _idMensaje As Global.System.Int32
    Partial Private Sub OnidMensajeChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidMensajeChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaCreacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ' Unconditional: even an identical date re-raises both hooks and both notifications.
            OnFechaCreacionChanging(value)
            ReportPropertyChanging("FechaCreacion")
            ' The Nullable overload accepts Nothing, which clears the date and is stored as null.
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
    Public Property idGrupo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Nothing is a valid value here, so test HasValue before reading Value.
            Return _idGrupo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            OnidGrupoChanging(value)
            ReportPropertyChanging("idGrupo")
            ' Any Int32 or Nothing is accepted, and no check that a matching group exists happens
            ' in this setter.
            _idGrupo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
            OnidGrupoChanged()
        End Set
    End Property
    Private _idGrupo As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidGrupoChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidGrupoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idTipo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            OnidTipoChanging(value)
            ReportPropertyChanging("idTipo")
            ' Stored without comparing it against the enumeraciones entity reached through
            ' mensajesagrupos_tipo.
            _idTipo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
            OnidTipoChanged()
        End Set
    End Property
    Private _idTipo As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidTipoChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidTipoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Asunto() As Global.System.String
        Get
            Return _Asunto
        End Get
        Set(ByVal value As Global.System.String)
            OnAsuntoChanging(value)
            ReportPropertyChanging("Asunto")
            ' True permits Nothing, matching IsNullable:=True on the attribute. With False,
            ' SetValidValue would throw a ConstraintException for Nothing.
            _Asunto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Asunto")
            ReportPropertyChanged("Asunto")
            OnAsuntoChanged()
        End Set
    End Property
    Private _Asunto As Global.System.String
    Partial Private Sub OnAsuntoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnAsuntoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Cuerpo() As Global.System.String
        Get
            Return _Cuerpo
        End Get
        Set(ByVal value As Global.System.String)
            OnCuerpoChanging(value)
            ReportPropertyChanging("Cuerpo")
            ' Nothing and an empty string are stored as distinct values, and no length check
            ' happens here.
            _Cuerpo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Cuerpo")
            ReportPropertyChanged("Cuerpo")
            OnCuerpoChanged()
        End Set
    End Property
    Private _Cuerpo As Global.System.String
    Partial Private Sub OnCuerpoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCuerpoChanged()
    End Sub

    #End Region

    #Region "Navigation Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "mensajesagrupos_tipo", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' The relationship name mensajesagrupos_tipo differs from the target type name
            ' enumeraciones. Both strings must match the model's association and role exactly for
            ' the lookup to work. DataContract serialization includes this entity, while XML and
            ' SOAP serialization skip it.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.mensajesagrupos_tipo", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Nothing removes the link. Linking an entity attached to a different context throws.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.mensajesagrupos_tipo", "enumeraciones").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property enumeracionesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of enumeraciones)
        Get
            ' Hidden from designers by BrowsableAttribute(False). It returns the reference object,
            ' so callers can Load it or check IsLoaded before reading Value.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.mensajesagrupos_tipo", "enumeraciones")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of enumeraciones))
            ' A Nothing argument is ignored, leaving the existing reference untouched.
            If (Not value Is Nothing) Then
                ' Binds the supplied reference, such as a deserialized one, under the same
                ' association. A reference already initialized for another entity is rejected.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.mensajesagrupos_tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "mensajesagrupos_gruposalumnos", "gruposalumnos")>
    Public Property gruposalumnos() As gruposalumnos
        Get
            ' Value is Nothing while no group is linked or the reference has not been loaded.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.mensajesagrupos_gruposalumnos", "gruposalumnos").Value
        End Get
        Set(ByVal value As gruposalumnos)
            ' Setting Value changes the relationship entry, and the context saves that change
            ' along with this entity.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.mensajesagrupos_gruposalumnos", "gruposalumnos").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property gruposalumnosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposalumnos)
        Get
            ' Each call returns the same reference object that the gruposalumnos property reads
            ' through.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.mensajesagrupos_gruposalumnos", "gruposalumnos")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposalumnos))
            If (Not value Is Nothing) Then
                ' Uses the same relationship and role strings as the getter. They must stay
                ' identical for the reference to be found.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposalumnos)("calnoriaModel.mensajesagrupos_gruposalumnos", "gruposalumnos", value)
            End If
        End Set
    End Property

    #End Region

End Class
