' Maps the alumnoslistaespera entity of the calnoriaModel conceptual model onto a class that
' Entity Framework's ObjectContext API can materialize, track and save. Private fields hold the
' scalar column values, and each public setter wraps its write in ReportPropertyChanging,
' StructuralObject.SetValidValue and ReportPropertyChanged, so the change tracker on the
' EntityObject base sees both the old and the new value. Related records are not kept in fields:
' each navigation property asks the RelationshipManager for a reference or collection identified
' by an association string. Each paired ...Reference property exposes the same EntityReference for
' explicit loading and for reconnecting after deserialization.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Serializable covers binary serialization. DataContract with IsReference:=True makes the data
''' contract serializer write a shared object once and refer back to it, so a graph reached through
''' the navigation properties can contain cycles without endless recursion. The EdmEntityType names
''' must match the model exactly, because Entity Framework binds this CLR type to the conceptual
''' entity type through them.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="alumnoslistaespera")>
<DataContractAttribute(IsReference:=True)>
Public Class alumnoslistaespera
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key. It stays 0 until the factory, the query materializer or
    ''' the caller sets it.
    ''' </summary>
    Private _idAlumnoListaEspera As Integer
    ''' <summary>
    ''' Nullable(Of Date) and Nullable(Of Integer) fields start as Nothing, matching
    ''' IsNullable:=True on their properties, so an unset value is sent as a null rather than as a
    ''' default date or 0.
    ''' </summary>
    Private _FechaAlta As Nullable(Of Date)
    Private _FechaNacimiento As Nullable(Of Date)
    ''' <summary>
    ''' String fields also start as Nothing, and every string setter passes True to SetValidValue,
    ''' so Nothing remains a legal value after any assignment.
    ''' </summary>
    Private _Apellidos As String
    Private _Nombre As String
    Private _Direccion As String
    Private _CodigoMunicipio As String
    Private _CodigoPostal As String
    Private _Tlf1 As String
    Private _Tlf2 As String
    Private _email1 As String
    Private _email2 As String
    ''' <summary>
    ''' These id fields are plain values. Nothing in this class copies them to or from the
    ''' navigation properties further down, so assigning idCentroAcademico does not by itself change
    ''' what centrosacademicos returns here.
    ''' </summary>
    Private _idCentroAcademico As Nullable(Of Integer)
    Private _idCentroEscolar As Nullable(Of Integer)
    Private _idUsuarioCreador As Nullable(Of Integer)
    Private _idUsuarioModificador As Nullable(Of Integer)
    Private _Modalidad As String
    Private _Horario As String
    Private _CursoEscolar As String
    Private _idNivelTrinity As Nullable(Of Integer)
    Private _Observaciones As String
    Private _FechaBaja As Nullable(Of Date)
    Private _idCausaBaja As Nullable(Of Integer)

    ''' <summary>
    ''' The parameterless constructor is what the Entity Framework materializer uses to create
    ''' instances before filling them from query results. It leaves every field at its default.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The factory sets only the non-nullable key and leaves every other property at Nothing.
    ''' Example: Createalumnoslistaespera(5) returns a detached instance whose idAlumnoListaEspera
    ''' is 5, and it belongs to no context until the caller adds or attaches it.
    ''' </summary>
    Public Shared Function Createalumnoslistaespera(idAlumnoListaEspera As Integer) As alumnoslistaespera
        Dim entidad As alumnoslistaespera = New alumnoslistaespera()
        ' Assigning through the property rather than the field sends the value through the same
        ' notification path as any later change.
        entidad.idAlumnoListaEspera = idAlumnoListaEspera
        Return entidad
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True makes this the identity the ObjectStateManager uses to find the
    ''' entity, so two instances with the same key cannot be tracked by one context at the same
    ''' time.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAlumnoListaEspera As Integer
        Get
            Return _idAlumnoListaEspera
        End Get
        Set(value As Integer)
            ' Equality guard: reassigning the current key raises no notifications. Code that
            ' copies values onto a tracked entity therefore does not run into Entity Framework's
            ' refusal to change a tracked entity's key, while a different value still goes through
            ' the notifications below.
            If Not (_idAlumnoListaEspera = value) Then
                ' Changing is reported before the field is written, so the tracker can read and
                ' keep the original value. Reversing the order would record the new value as the
                ' original.
                ReportPropertyChanging("idAlumnoListaEspera")
                ' For an Integer, SetValidValue returns the value unchanged.
                _idAlumnoListaEspera = StructuralObject.SetValidValue(value, "idAlumnoListaEspera")
                ReportPropertyChanged("idAlumnoListaEspera")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAlta As Nullable(Of Date)
        Get
            Return _FechaAlta
        End Get
        Set(value As Nullable(Of Date))
            ' Non-key setters have no equality guard. Each assignment, even of the current value,
            ' raises both notifications to the change tracker.
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaNacimiento As Nullable(Of Date)
        Get
            Return _FechaNacimiento
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaNacimiento")
            _FechaNacimiento = StructuralObject.SetValidValue(value, "FechaNacimiento")
            ReportPropertyChanged("FechaNacimiento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Apellidos As String
        Get
            Return _Apellidos
        End Get
        Set(value As String)
            ReportPropertyChanging("Apellidos")
            ' The True argument is isNullable: Nothing is accepted here, whereas with False
            ' SetValidValue throws a ConstraintException for Nothing. Neither length nor content
            ' is checked at this point.
            _Apellidos = StructuralObject.SetValidValue(value, True, "Apellidos")
            ReportPropertyChanged("Apellidos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Direccion As String
        Get
            Return _Direccion
        End Get
        Set(value As String)
            ReportPropertyChanging("Direccion")
            _Direccion = StructuralObject.SetValidValue(value, True, "Direccion")
            ReportPropertyChanged("Direccion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipio As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoMunicipio")
            ' Stored exactly as given. No lookup or format check against any code table happens in
            ' this class.
            _CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal As String
        Get
            Return _CodigoPostal
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    ''' <summary>
    ''' Phone and email values are stored as given, with no format validation here. The 1 and 2
    ''' variants are independent fields that can be set in either order.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tlf1 As String
        Get
            Return _Tlf1
        End Get
        Set(value As String)
            ReportPropertyChanging("Tlf1")
            _Tlf1 = StructuralObject.SetValidValue(value, True, "Tlf1")
            ReportPropertyChanged("Tlf1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tlf2 As String
        Get
            Return _Tlf2
        End Get
        Set(value As String)
            ReportPropertyChanging("Tlf2")
            _Tlf2 = StructuralObject.SetValidValue(value, True, "Tlf2")
            ReportPropertyChanged("Tlf2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email1 As String
        Get
            Return _email1
        End Get
        Set(value As String)
            ReportPropertyChanging("email1")
            _email1 = StructuralObject.SetValidValue(value, True, "email1")
            ReportPropertyChanged("email1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email2 As String
        Get
            Return _email2
        End Get
        Set(value As String)
            ReportPropertyChanging("email2")
            _email2 = StructuralObject.SetValidValue(value, True, "email2")
            ReportPropertyChanged("email2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroAcademico As Nullable(Of Integer)
        Get
            Return _idCentroAcademico
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCentroAcademico")
            ' SetValidValue on a Nullable(Of Integer) accepts Nothing, which clears the column
            ' value rather than storing 0.
            _idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroEscolar As Nullable(Of Integer)
        Get
            Return _idCentroEscolar
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCentroEscolar")
            _idCentroEscolar = StructuralObject.SetValidValue(value, "idCentroEscolar")
            ReportPropertyChanged("idCentroEscolar")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador As Nullable(Of Integer)
        Get
            Return _idUsuarioCreador
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioCreador")
            ' idUsuarioCreador and idUsuarioModificador are ordinary fields. Nothing in this class
            ' fills them automatically when the entity is created or modified, so callers must set
            ' them.
            _idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador As Nullable(Of Integer)
        Get
            Return _idUsuarioModificador
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Modalidad As String
        Get
            Return _Modalidad
        End Get
        Set(value As String)
            ReportPropertyChanging("Modalidad")
            _Modalidad = StructuralObject.SetValidValue(value, True, "Modalidad")
            ReportPropertyChanged("Modalidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Horario As String
        Get
            Return _Horario
        End Get
        Set(value As String)
            ReportPropertyChanging("Horario")
            _Horario = StructuralObject.SetValidValue(value, True, "Horario")
            ReportPropertyChanged("Horario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CursoEscolar As String
        Get
            Return _CursoEscolar
        End Get
        Set(value As String)
            ReportPropertyChanging("CursoEscolar")
            _CursoEscolar = StructuralObject.SetValidValue(value, True, "CursoEscolar")
            ReportPropertyChanged("CursoEscolar")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNivelTrinity As Nullable(Of Integer)
        Get
            Return _idNivelTrinity
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNivelTrinity")
            _idNivelTrinity = StructuralObject.SetValidValue(value, "idNivelTrinity")
            ReportPropertyChanged("idNivelTrinity")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            ' Free text with no length check here. Nothing is allowed, as for the other string
            ' properties.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaBaja")
            ' FechaBaja and idCausaBaja are set independently. The class does not require one to
            ' be present when the other is.
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaBaja As Nullable(Of Integer)
        Get
            Return _idCausaBaja
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCausaBaja")
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore stop the XML and SOAP serializers from following the related
    ''' entity. DataMember still lets the data contract serializer include it, under the IsReference
    ''' setting declared on the class.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_causabaja", "enumeraciones")>
    Public Property enumeraciones As enumeraciones
        Get
            ' Relationship and role names are resolved at runtime from these strings and must
            ' match the model association exactly, including the calnoriaModel prefix. A
            ' mismatch compiles and only fails when the property is first used. Value is
            ' Nothing while no related record is loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnoslistaespera_causabaja", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            ' Assigning Value links the given entity through the relationship manager, and
            ' assigning Nothing clears the link. This path bypasses the ReportPropertyChanging and
            ' ReportPropertyChanged calls used by the scalar setters above.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnoslistaespera_causabaja", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the EntityReference from designers and property grids. The reference
    ''' object offers Load, IsLoaded and EntityKey for the same association the navigation property
    ''' above reads.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnoslistaespera_causabaja", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            ' Nothing is ignored, leaving the current reference in place. A non-null value goes to
            ' InitializeRelatedReference, which connects a deserialized reference to this entity's
            ' relationship manager.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.alumnoslistaespera_causabaja", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_centroacademico", "centrosacademicos")>
    Public Property centrosacademicos As centrosacademicos
        Get
            ' Same pattern as enumeraciones: Value is Nothing until the related record is loaded,
            ' included in the query or attached. A Nothing here does not by itself mean
            ' idCentroAcademico is empty.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.alumnoslistaespera_centroacademico", "centrosacademicos").Value
        End Get
        Set(value As centrosacademicos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.alumnoslistaespera_centroacademico", "centrosacademicos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property centrosacademicosReference As EntityReference(Of centrosacademicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.alumnoslistaespera_centroacademico", "centrosacademicos")
        End Get
        Set(value As EntityReference(Of centrosacademicos))
            If value IsNot Nothing Then
                ' As with the other reference setters, a non-null value is connected through
                ' InitializeRelatedReference and Nothing leaves the current one untouched.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.alumnoslistaespera_centroacademico", "centrosacademicos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_centrosescolares", "centrosescolares")>
    Public Property centrosescolares As centrosescolares
        Get
            ' The association string here differs from the one used for centrosacademicos, and
            ' each property resolves only its own association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.alumnoslistaespera_centrosescolares", "centrosescolares").Value
        End Get
        Set(value As centrosescolares)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.alumnoslistaespera_centrosescolares", "centrosescolares").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property centrosescolaresReference As EntityReference(Of centrosescolares)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.alumnoslistaespera_centrosescolares", "centrosescolares")
        End Get
        Set(value As EntityReference(Of centrosescolares))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosescolares)("calnoriaModel.alumnoslistaespera_centrosescolares", "centrosescolares", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_municipios", "municipios")>
    Public Property municipios As municipios
        Get
            ' Reads through the same reference object that municipiosReference returns, so loading
            ' through municipiosReference makes the record visible here.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.alumnoslistaespera_municipios", "municipios").Value
        End Get
        Set(value As municipios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.alumnoslistaespera_municipios", "municipios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property municipiosReference As EntityReference(Of municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.alumnoslistaespera_municipios", "municipios")
        End Get
        Set(value As EntityReference(Of municipios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of municipios)("calnoriaModel.alumnoslistaespera_municipios", "municipios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_nivelestrinity", "nivelestrinity")>
    Public Property nivelestrinity As nivelestrinity
        Get
            ' Value is Nothing until the related nivelestrinity record is loaded or attached.
            ' Setting idNivelTrinity above does not load it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.alumnoslistaespera_nivelestrinity", "nivelestrinity").Value
        End Get
        Set(value As nivelestrinity)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.alumnoslistaespera_nivelestrinity", "nivelestrinity").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property nivelestrinityReference As EntityReference(Of nivelestrinity)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.alumnoslistaespera_nivelestrinity", "nivelestrinity")
        End Get
        Set(value As EntityReference(Of nivelestrinity))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of nivelestrinity)("calnoriaModel.alumnoslistaespera_nivelestrinity", "nivelestrinity", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_usuarioscreadores", "usuarios")>
    Public Property usuarios As usuarios
        Get
            ' usuarios and usuarios1 both return usuarios records and share the role name
            ' "usuarios". Only the relationship name tells them apart:
            ' alumnoslistaespera_usuarioscreadores here and
            ' alumnoslistaespera_usuariosmodificadores below. If one string is copied over the
            ' other, both properties silently read the same association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnoslistaespera_usuarioscreadores", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnoslistaespera_usuarioscreadores", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnoslistaespera_usuarioscreadores", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.alumnoslistaespera_usuarioscreadores", "usuarios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_usuariosmodificadores", "usuarios")>
    Public Property usuarios1 As usuarios
        Get
            ' Uses the usuariosmodificadores association. Keep it distinct from the one in
            ' usuarios above when editing either property.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnoslistaespera_usuariosmodificadores", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnoslistaespera_usuariosmodificadores", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuarios1Reference As EntityReference(Of usuarios)
        Get
            ' Returns the reference for the usuariosmodificadores association, so Load here fills
            ' usuarios1, not usuarios.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnoslistaespera_usuariosmodificadores", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.alumnoslistaespera_usuariosmodificadores", "usuarios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentoslistaespera_alumnoslistaespera", "documentoslistaespera")>
    Public Property documentoslistaespera As EntityCollection(Of documentoslistaespera)
        Get
            ' GetRelatedCollection returns a collection object even when nothing is loaded. It
            ' stays empty until Load, an Include in the query, or attached documents fill it, so
            ' an empty collection does not prove that no related rows exist.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentoslistaespera)("calnoriaModel.documentoslistaespera_alumnoslistaespera", "documentoslistaespera")
        End Get
        Set(value As EntityCollection(Of documentoslistaespera))
            ' Nothing is ignored, so the existing collection and any documents already in it are
            ' kept. A non-null collection goes to InitializeRelatedCollection, which reconnects a
            ' deserialized collection to this entity.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentoslistaespera)("calnoriaModel.documentoslistaespera_alumnoslistaespera", "documentoslistaespera", value)
            End If
        End Set
    End Property

End Class
