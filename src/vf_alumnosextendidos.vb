Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports tsl5.Extensiones

''' <summary>
''' Read-only-style extended student row mapped to vf_alumnosextendidos in calnoriaModel. Its entity
''' key is the pair idAlumno + OmitirMensajesMoviles, since both carry EntityKeyProperty:=True.
''' IsReference:=True makes data-contract serialization keep shared references as one object instead
''' of duplicating them.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="vf_alumnosextendidos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class vf_alumnosextendidos
    Inherits EntityObject

#Disable Warning BC42105 ' La función no devuelve un valor en todas las vías de acceso de código
#Disable Warning BC42105 ' La función no devuelve un valor en todas las vías de acceso de código

    ''' <summary>
    ''' Backing fields for the mapped scalar properties. Each property below reads and writes
    ''' exactly one of these fields, and change-tracking notifications are raised only through its
    ''' setter. Assigning a field directly from inside the class would change the value without the
    ''' context marking the entity as modified.
    ''' </summary>
    Private _idAlumno As Integer
    ''' <summary>
    ''' Nullable Date fields start as Nothing on a new instance. A row built by the factory
    ''' therefore has no dates at all until they are assigned or loaded.
    ''' </summary>
    Private _FechaAlta As Date?
    Private _FechaBaja As Date?
    Private _FechaNacimiento As Date?
    ''' <summary>
    ''' String fields also start as Nothing. Code that concatenates or compares them must allow for
    ''' that, as LibroTextoAño does by passing the title through NothingAVacio before comparing it.
    ''' </summary>
    Private _ObservacionesBaja As String
    Private _DocumentoIdentidad As String
    Private _Apellidos As String
    Private _Nombre As String
    Private _Sexo As String
    Private _Direccion As String
    Private _CodigoMunicipio As String
    ''' <summary>
    ''' The postal code is kept as a String, so a code with leading zeros keeps them. Held as an
    ''' Integer, 01234 would become 1234.
    ''' </summary>
    Private _CodigoPostal As String
    ''' <summary>
    ''' Phone numbers are Strings too, so leading zeros, spaces and a leading plus sign survive
    ''' exactly as entered.
    ''' </summary>
    Private _Tlf1 As String
    Private _Tlf2 As String
    Private _Tlf3 As String
    Private _email1 As String
    Private _email2 As String
    Private _EmailAlumno As String
    ''' <summary>
    ''' The IBAN is stored exactly as assigned. No check-digit or format validation happens anywhere
    ''' in this class.
    ''' </summary>
    Private _IBAN As String
    Private _TitularCuentaBancaria As String
    Private _FechaCreacion As Date?
    Private _FechaModificacion As Date?
    ''' <summary>
    ''' Id fields declared as Integer? tell "no related row" (Nothing) apart from an id value. Zero
    ''' is an ordinary value here and is never treated as missing.
    ''' </summary>
    Private _idCausaBaja As Integer?
    Private _NombrePadre As String
    Private _NombreMadre As String
    ''' <summary>
    ''' This id is held apart from the CentroAcademico text field further down. Neither is looked up
    ''' from the other, so they can disagree on an instance where only one was set.
    ''' </summary>
    Private _idCentroAcademico As Integer?
    Private _idUsuarioCreador As Integer?
    Private _idUsuarioModificador As Integer?
    Private _DocumentoIdentidadFacturacion As String
    Private _RazonSocialFacturacion As String
    Private _DireccionFacturacion As String
    Private _CodigoMunicipioFacturacion As String
    Private _CodigoPostalFacturacion As String
    Private _idCentroEstudiosActual As Integer?
    Private _CursoActual As String
    Private _LetraCursoActual As String
    ''' <summary>
    ''' This field is the only input to FormaPago near the end of the class. FormaPago names two
    ''' literal ids and labels every other value.
    ''' </summary>
    Private _idFormaPago As Integer?
    Private _idTipoIRPF As Integer?
    Private _FechaMandato As Date?
    ''' <summary>
    ''' This field drives the ficheros property. A Nothing value there returns Nothing without
    ''' running the query.
    ''' </summary>
    Private _idFicheroFoto As Integer?
    Private _idSerieFacturaEspecifica As Integer?
    Private _idNivelTrinityAnt As Integer?
    Private _Codigo As String
    Private _Pasaporte As String
    Private _FechaCaducidadPasaporte As Date?
    Private _FechaPrimeraMatricula As Date?
    ''' <summary>
    ''' This is the only non-nullable Boolean field. Together with _idAlumno it forms the entity
    ''' key, so its default False is already a valid key part on a new instance.
    ''' </summary>
    Private _OmitirMensajesMoviles As Boolean
    Private _ObservacionesMedicas As String
    Private _Codigo2 As String
    Private _NombreCompleto As String
    Private _CentroEscolar As String
    Private _idMatricula As Integer?
    Private _FechaMatricula As Date?
    Private _FechaBajaMatricula As Date?
    Private _CursoEscolar As String
    Private _LetraCursoEscolar As String
    Private _ProfesionPadre As String
    Private _ProfesionMadre As String
    ''' <summary>
    ''' Grades are Double?, which is binary floating point. Sums such as 0.1 + 0.2 do not equal 0.3
    ''' exactly, so = comparisons of computed grades can fail.
    ''' </summary>
    Private _CalificacionColegioTrimestre1 As Double?
    Private _CalificacionColegioTrimestre2 As Double?
    Private _CalificacionColegioTrimestre3 As Double?
    ''' <summary>
    ''' Boolean? gives three states. In a VB If, Nothing behaves like False, so code that tests
    ''' RequiereTransporte directly cannot tell "not required" from "not recorded".
    ''' </summary>
    Private _RequiereTransporte As Boolean?
    Private _RequiereComedor As Boolean?
    Private _HorarioNoDisponible As String
    ''' <summary>
    ''' This field is Long?, as is _Faltas, wider than the Integer used for ids. Narrowing either to
    ''' Integer with CInt throws OverflowException above Integer.MaxValue.
    ''' </summary>
    Private _NumeroAlumnosClaseActual As Long?
    Private _DescripcionNivelTrinity As String
    ''' <summary>
    ''' The current and previous class ids are separate fields. Nothing in this class moves the
    ''' current class into the previous one.
    ''' </summary>
    Private _idClaseActual As Integer?
    Private _NombreProfesor As String
    Private _idProfesor As Integer?
    Private _DescripcionClase As String
    Private _TituloLibroTexto As String
    Private _AnnosConMismoLibro As Integer?
    Private _CursoAcademia As String
    Private _Aula As String
    Private _Faltas As Long?
    ''' <summary>
    ''' Decimal? counts allow fractions, so FaltasRefuerzo can hold a value such as 1.5. The
    ''' whole-number _Faltas just above cannot.
    ''' </summary>
    Private _FaltasRefuerzo As Decimal?
    Private _NumeroClasesOfrecidas As Decimal?
    Private _NumeroClasesOfrecidasPendientes As Decimal?
    ''' <summary>
    ''' The course id and its start and end dates are stored side by side. No range check between
    ''' the two dates is made anywhere in this class.
    ''' </summary>
    Private _idCurso As Integer?
    Private _FechaInicioCurso As Date?
    Private _FechaFinCurso As Date?
    Private _CursoAcademico As String
    Private _LibroEscolar As String
    Private _CentroAcademico As String
    Private _idClaseAnterior As Integer?
    Private _ClaseAnterior As String
    Private _DescripcionNivelTrinityAnterior As String
    ''' <summary>
    ''' This is the last mapped field. The private AlumnosRefuerzosActuales cache declared near the
    ''' end of the class is not mapped and does not belong to this group.
    ''' </summary>
    Private _idAlumnoClase As Integer?

    ''' <summary>
    ''' Factory that sets only the two key properties, the only non-nullable ones. Every other
    ''' property starts as Nothing, or False for the Boolean.
    ''' </summary>
    Public Shared Function Createvf_alumnosextendidos(idAlumno As Integer, omitirMensajesMoviles As Boolean) As vf_alumnosextendidos
        ' The class declares no constructor, so before the two assignments below the key fields
        ' hold 0 and False.
        Dim entidad As vf_alumnosextendidos = New vf_alumnosextendidos
        ' The assignments go through the property setters, not the fields. Worked example:
        ' Createvf_alumnosextendidos(0, False) matches both defaults, so neither setter raises
        ' notifications. Createvf_alumnosextendidos(5, True) raises Changing and Changed for both
        ' properties. The instance is not attached to any context at this point, so no change
        ' tracker records these calls.
        entidad.idAlumno = idAlumno
        entidad.OmitirMensajesMoviles = omitirMensajesMoviles
        ' The returned entity is detached. A caller must add it to or attach it to a context
        ' before any change is tracked or saved.
        Return entidad
    End Function

    ''' <summary>
    ''' This attribute tells the Entity Framework metadata that the property is a key member and
    ''' cannot be null. The property name itself must match the vf_alumnosextendidos property in
    ''' calnoriaModel for the mapping to find it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAlumno() As Integer
        Get
            ' Mapped getters return the backing field directly, so reading one never queries the
            ' database or raises events. The ficheros and RefuerzosActuales properties further
            ' down behave differently.
            Return _idAlumno
        End Get
        Set(value As Integer)
            ' Key setters skip change notification when the value is unchanged. The other setters
            ' report a change on every assignment, even with an equal value.
            If (_idAlumno <> value) Then
                ' On an entity that is already tracked, the change tracker refuses a change to a
                ' key property and throws. Key values can therefore only be changed while the
                ' entity is detached, as in the factory.
                ReportPropertyChanging("idAlumno")
                ' For a non-nullable Integer, SetValidValue returns the value unchanged. The check
                ' that matters in this class is the null check made on strings further down.
                _idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
                ' ReportPropertyChanged also raises the PropertyChanged event from
                ' StructuralObject, which is the event that data-bound controls listen to.
                ReportPropertyChanged("idAlumno")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each non-key mapped property below carries this same pair, EntityKeyProperty:=False and
    ''' IsNullable:=True. The pair must stay consistent with the Nullable or reference type of the
    ''' property.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAlta() As Date?
        Get
            Return _FechaAlta
        End Get
        Set(value As Date?)
            ' Nullable scalar setters always raise Changing and Changed, so change tracking marks
            ' the property as modified even if the same value is assigned.
            ReportPropertyChanging("FechaAlta")
            ' Changing is reported before the field is written because the change tracker reads
            ' the current value at that moment and keeps it as the original. With the order
            ' swapped, the new value would be recorded as the original.
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Date?
        Get
            Return _FechaBaja
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaBaja")
            ' The leaving date is not compared with FechaAlta, so a FechaBaja earlier than
            ' FechaAlta is accepted.
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaNacimiento() As Date?
        Get
            Return _FechaNacimiento
        End Get
        Set(value As Date?)
            ' Setting the birth date notifies only FechaNacimiento. The computed Edad raises no
            ' event of its own, so a bound view of Edad refreshes only when it is read again.
            ReportPropertyChanging("FechaNacimiento")
            _FechaNacimiento = StructuralObject.SetValidValue(value, "FechaNacimiento")
            ReportPropertyChanged("FechaNacimiento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ObservacionesBaja() As String
        Get
            Return _ObservacionesBaja
        End Get
        Set(value As String)
            ReportPropertyChanging("ObservacionesBaja")
            ' The True argument marks the string as nullable, so SetValidValue accepts Nothing
            ' here instead of raising a constraint error.
            _ObservacionesBaja = StructuralObject.SetValidValue(value, True, "ObservacionesBaja")
            ReportPropertyChanged("ObservacionesBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentoIdentidad() As String
        Get
            Return _DocumentoIdentidad
        End Get
        Set(value As String)
            ReportPropertyChanging("DocumentoIdentidad")
            ' The identity document is stored as given. This class makes no format or uniqueness
            ' check on it.
            _DocumentoIdentidad = StructuralObject.SetValidValue(value, True, "DocumentoIdentidad")
            ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Apellidos() As String
        Get
            Return _Apellidos
        End Get
        Set(value As String)
            ReportPropertyChanging("Apellidos")
            _Apellidos = StructuralObject.SetValidValue(value, True, "Apellidos")
            ReportPropertyChanged("Apellidos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("Nombre")
            ' Nombre, Apellidos and NombreCompleto are three independent fields. Setting Nombre
            ' does not update NombreCompleto on this instance.
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Sexo() As String
        Get
            Return _Sexo
        End Get
        Set(value As String)
            ReportPropertyChanging("Sexo")
            ' Any string is accepted here, including Nothing. No set of allowed values is enforced
            ' in this class.
            _Sexo = StructuralObject.SetValidValue(value, True, "Sexo")
            ReportPropertyChanged("Sexo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Direccion() As String
        Get
            Return _Direccion
        End Get
        Set(value As String)
            ReportPropertyChanging("Direccion")
            ' The personal address and DireccionFacturacion further down are independent.
            ' Assigning one never fills or clears the other.
            _Direccion = StructuralObject.SetValidValue(value, True, "Direccion")
            ReportPropertyChanged("Direccion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoMunicipio")
            ' The municipality code is compared as text, so "1" and "01" count as different
            ' values.
            _CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tlf1() As String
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
    Public Property Tlf2() As String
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
    Public Property Tlf3() As String
        Get
            Return _Tlf3
        End Get
        Set(value As String)
            ReportPropertyChanging("Tlf3")
            _Tlf3 = StructuralObject.SetValidValue(value, True, "Tlf3")
            ReportPropertyChanged("Tlf3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email1() As String
        Get
            Return _email1
        End Get
        Set(value As String)
            ReportPropertyChanging("email1")
            ' SetValidValue makes no address format check. email1, email2 and EmailAlumno are
            ' separate fields, and none is derived from another.
            _email1 = StructuralObject.SetValidValue(value, True, "email1")
            ReportPropertyChanged("email1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email2() As String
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
    Public Property EmailAlumno() As String
        Get
            Return _EmailAlumno
        End Get
        Set(value As String)
            ReportPropertyChanging("EmailAlumno")
            _EmailAlumno = StructuralObject.SetValidValue(value, True, "EmailAlumno")
            ReportPropertyChanged("EmailAlumno")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(value As String)
            ReportPropertyChanging("IBAN")
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TitularCuentaBancaria() As String
        Get
            Return _TitularCuentaBancaria
        End Get
        Set(value As String)
            ReportPropertyChanging("TitularCuentaBancaria")
            ' The account holder is independent of IBAN. Assigning one never clears or checks the
            ' other.
            _TitularCuentaBancaria = StructuralObject.SetValidValue(value, True, "TitularCuentaBancaria")
            ReportPropertyChanged("TitularCuentaBancaria")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As Date?
        Get
            Return _FechaCreacion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCreacion")
            ' This audit date is a plain settable property. Nothing in this class fills it
            ' automatically when a row is created or modified.
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaModificacion() As Date?
        Get
            Return _FechaModificacion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaModificacion")
            _FechaModificacion = StructuralObject.SetValidValue(value, "FechaModificacion")
            ReportPropertyChanged("FechaModificacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaBaja() As Integer?
        Get
            Return _idCausaBaja
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idCausaBaja")
            ' The leaving cause is set independently of FechaBaja. A FechaBaja without an
            ' idCausaBaja, or the reverse, is accepted here.
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombrePadre() As String
        Get
            Return _NombrePadre
        End Get
        Set(value As String)
            ReportPropertyChanging("NombrePadre")
            _NombrePadre = StructuralObject.SetValidValue(value, True, "NombrePadre")
            ReportPropertyChanged("NombrePadre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreMadre() As String
        Get
            Return _NombreMadre
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreMadre")
            _NombreMadre = StructuralObject.SetValidValue(value, True, "NombreMadre")
            ReportPropertyChanged("NombreMadre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroAcademico() As Integer?
        Get
            Return _idCentroAcademico
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idCentroAcademico")
            _idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador() As Integer?
        Get
            Return _idUsuarioCreador
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idUsuarioCreador")
            ' Like the audit dates, the creator id is only what a caller assigns. No current user
            ' is recorded automatically.
            _idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador() As Integer?
        Get
            Return _idUsuarioModificador
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentoIdentidadFacturacion() As String
        Get
            Return _DocumentoIdentidadFacturacion
        End Get
        Set(value As String)
            ReportPropertyChanging("DocumentoIdentidadFacturacion")
            ' Billing fields are separate from the personal ones above. An empty billing document
            ' is not replaced by DocumentoIdentidad in this class.
            _DocumentoIdentidadFacturacion = StructuralObject.SetValidValue(value, True, "DocumentoIdentidadFacturacion")
            ReportPropertyChanged("DocumentoIdentidadFacturacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RazonSocialFacturacion() As String
        Get
            Return _RazonSocialFacturacion
        End Get
        Set(value As String)
            ReportPropertyChanging("RazonSocialFacturacion")
            _RazonSocialFacturacion = StructuralObject.SetValidValue(value, True, "RazonSocialFacturacion")
            ReportPropertyChanged("RazonSocialFacturacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DireccionFacturacion() As String
        Get
            Return _DireccionFacturacion
        End Get
        Set(value As String)
            ReportPropertyChanging("DireccionFacturacion")
            _DireccionFacturacion = StructuralObject.SetValidValue(value, True, "DireccionFacturacion")
            ReportPropertyChanged("DireccionFacturacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipioFacturacion() As String
        Get
            Return _CodigoMunicipioFacturacion
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoMunicipioFacturacion")
            _CodigoMunicipioFacturacion = StructuralObject.SetValidValue(value, True, "CodigoMunicipioFacturacion")
            ReportPropertyChanged("CodigoMunicipioFacturacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostalFacturacion() As String
        Get
            Return _CodigoPostalFacturacion
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostalFacturacion")
            _CodigoPostalFacturacion = StructuralObject.SetValidValue(value, True, "CodigoPostalFacturacion")
            ReportPropertyChanged("CodigoPostalFacturacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroEstudiosActual() As Integer?
        Get
            Return _idCentroEstudiosActual
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idCentroEstudiosActual")
            _idCentroEstudiosActual = StructuralObject.SetValidValue(value, "idCentroEstudiosActual")
            ReportPropertyChanged("idCentroEstudiosActual")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CursoActual() As String
        Get
            Return _CursoActual
        End Get
        Set(value As String)
            ReportPropertyChanging("CursoActual")
            _CursoActual = StructuralObject.SetValidValue(value, True, "CursoActual")
            ReportPropertyChanged("CursoActual")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property LetraCursoActual() As String
        Get
            Return _LetraCursoActual
        End Get
        Set(value As String)
            ReportPropertyChanging("LetraCursoActual")
            _LetraCursoActual = StructuralObject.SetValidValue(value, True, "LetraCursoActual")
            ReportPropertyChanged("LetraCursoActual")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFormaPago() As Integer?
        Get
            Return _idFormaPago
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idFormaPago")
            ' FormaPago is computed on every read, so it reflects a new id at its next read. No
            ' PropertyChanged event is raised for FormaPago itself.
            _idFormaPago = StructuralObject.SetValidValue(value, "idFormaPago")
            ReportPropertyChanged("idFormaPago")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoIRPF() As Integer?
        Get
            Return _idTipoIRPF
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoIRPF")
            ' Only an id is held here. No tax rate is derived from it in this class.
            _idTipoIRPF = StructuralObject.SetValidValue(value, "idTipoIRPF")
            ReportPropertyChanged("idTipoIRPF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaMandato() As Date?
        Get
            Return _FechaMandato
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaMandato")
            ' The mandate date is stored independently of IBAN and idFormaPago. No rule in this
            ' class ties them together.
            _FechaMandato = StructuralObject.SetValidValue(value, "FechaMandato")
            ReportPropertyChanged("FechaMandato")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroFoto() As Integer?
        Get
            Return _idFicheroFoto
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idFicheroFoto")
            ' Because ficheros queries on every read, a new id set here is seen the next time
            ' ficheros is read, with no cache to reset.
            _idFicheroFoto = StructuralObject.SetValidValue(value, "idFicheroFoto")
            ReportPropertyChanged("idFicheroFoto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSerieFacturaEspecifica() As Integer?
        Get
            Return _idSerieFacturaEspecifica
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idSerieFacturaEspecifica")
            _idSerieFacturaEspecifica = StructuralObject.SetValidValue(value, "idSerieFacturaEspecifica")
            ReportPropertyChanged("idSerieFacturaEspecifica")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNivelTrinityAnt() As Integer?
        Get
            Return _idNivelTrinityAnt
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idNivelTrinityAnt")
            _idNivelTrinityAnt = StructuralObject.SetValidValue(value, "idNivelTrinityAnt")
            ReportPropertyChanged("idNivelTrinityAnt")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            ' Codigo and Codigo2 are independent strings. Neither is generated or checked for
            ' uniqueness here.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Pasaporte() As String
        Get
            Return _Pasaporte
        End Get
        Set(value As String)
            ReportPropertyChanging("Pasaporte")
            _Pasaporte = StructuralObject.SetValidValue(value, True, "Pasaporte")
            ReportPropertyChanged("Pasaporte")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCaducidadPasaporte() As Date?
        Get
            Return _FechaCaducidadPasaporte
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCaducidadPasaporte")
            ' Expiry is never compared with today in this class. An expired date is accepted like
            ' any other date.
            _FechaCaducidadPasaporte = StructuralObject.SetValidValue(value, "FechaCaducidadPasaporte")
            ReportPropertyChanged("FechaCaducidadPasaporte")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPrimeraMatricula() As Date?
        Get
            Return _FechaPrimeraMatricula
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaPrimeraMatricula")
            _FechaPrimeraMatricula = StructuralObject.SetValidValue(value, "FechaPrimeraMatricula")
            ReportPropertyChanged("FechaPrimeraMatricula")
        End Set
    End Property

    ''' <summary>
    ''' Part of the entity key together with idAlumno. Two rows for the same student that differ
    ''' only in this flag are tracked as separate entities.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property OmitirMensajesMoviles() As Boolean
        Get
            Return _OmitirMensajesMoviles
        End Get
        Set(value As Boolean)
            ' Worked example: a new instance holds False, so assigning False raises nothing.
            ' Assigning True raises Changing and Changed, and on a tracked entity that counts as a
            ' key change, which the tracker refuses.
            If (_OmitirMensajesMoviles <> value) Then
                ReportPropertyChanging("OmitirMensajesMoviles")
                _OmitirMensajesMoviles = StructuralObject.SetValidValue(value, "OmitirMensajesMoviles")
                ReportPropertyChanged("OmitirMensajesMoviles")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ObservacionesMedicas() As String
        Get
            Return _ObservacionesMedicas
        End Get
        Set(value As String)
            ReportPropertyChanging("ObservacionesMedicas")
            _ObservacionesMedicas = StructuralObject.SetValidValue(value, True, "ObservacionesMedicas")
            ReportPropertyChanged("ObservacionesMedicas")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo2() As String
        Get
            Return _Codigo2
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo2")
            _Codigo2 = StructuralObject.SetValidValue(value, True, "Codigo2")
            ReportPropertyChanged("Codigo2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreCompleto() As String
        Get
            Return _NombreCompleto
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreCompleto")
            ' The full name is stored as assigned. It is not rebuilt from Nombre and Apellidos
            ' when those change.
            _NombreCompleto = StructuralObject.SetValidValue(value, True, "NombreCompleto")
            ReportPropertyChanged("NombreCompleto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CentroEscolar() As String
        Get
            Return _CentroEscolar
        End Get
        Set(value As String)
            ReportPropertyChanging("CentroEscolar")
            _CentroEscolar = StructuralObject.SetValidValue(value, True, "CentroEscolar")
            ReportPropertyChanged("CentroEscolar")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idMatricula() As Integer?
        Get
            Return _idMatricula
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idMatricula")
            _idMatricula = StructuralObject.SetValidValue(value, "idMatricula")
            ReportPropertyChanged("idMatricula")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaMatricula() As Date?
        Get
            Return _FechaMatricula
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaMatricula")
            _FechaMatricula = StructuralObject.SetValidValue(value, "FechaMatricula")
            ReportPropertyChanged("FechaMatricula")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBajaMatricula() As Date?
        Get
            Return _FechaBajaMatricula
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaBajaMatricula")
            ' The enrolment leaving date is separate from the student's FechaBaja. Setting one
            ' does not set the other.
            _FechaBajaMatricula = StructuralObject.SetValidValue(value, "FechaBajaMatricula")
            ReportPropertyChanged("FechaBajaMatricula")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CursoEscolar() As String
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
    Public Property LetraCursoEscolar() As String
        Get
            Return _LetraCursoEscolar
        End Get
        Set(value As String)
            ReportPropertyChanging("LetraCursoEscolar")
            _LetraCursoEscolar = StructuralObject.SetValidValue(value, True, "LetraCursoEscolar")
            ReportPropertyChanged("LetraCursoEscolar")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ProfesionPadre() As String
        Get
            Return _ProfesionPadre
        End Get
        Set(value As String)
            ReportPropertyChanging("ProfesionPadre")
            _ProfesionPadre = StructuralObject.SetValidValue(value, True, "ProfesionPadre")
            ReportPropertyChanged("ProfesionPadre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ProfesionMadre() As String
        Get
            Return _ProfesionMadre
        End Get
        Set(value As String)
            ReportPropertyChanging("ProfesionMadre")
            _ProfesionMadre = StructuralObject.SetValidValue(value, True, "ProfesionMadre")
            ReportPropertyChanged("ProfesionMadre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CalificacionColegioTrimestre1() As Double?
        Get
            Return _CalificacionColegioTrimestre1
        End Get
        Set(value As Double?)
            ReportPropertyChanging("CalificacionColegioTrimestre1")
            ' SetValidValue makes no range check on a Double, so negative grades, values above any
            ' scale, and NaN are all accepted.
            _CalificacionColegioTrimestre1 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre1")
            ReportPropertyChanged("CalificacionColegioTrimestre1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CalificacionColegioTrimestre2() As Double?
        Get
            Return _CalificacionColegioTrimestre2
        End Get
        Set(value As Double?)
            ReportPropertyChanging("CalificacionColegioTrimestre2")
            _CalificacionColegioTrimestre2 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre2")
            ReportPropertyChanged("CalificacionColegioTrimestre2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CalificacionColegioTrimestre3() As Double?
        Get
            Return _CalificacionColegioTrimestre3
        End Get
        Set(value As Double?)
            ReportPropertyChanging("CalificacionColegioTrimestre3")
            _CalificacionColegioTrimestre3 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre3")
            ReportPropertyChanged("CalificacionColegioTrimestre3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RequiereTransporte() As Boolean?
        Get
            Return _RequiereTransporte
        End Get
        Set(value As Boolean?)
            ReportPropertyChanging("RequiereTransporte")
            ' Nothing, False and True are all stored as given. See the field note on how a VB If
            ' treats Nothing.
            _RequiereTransporte = StructuralObject.SetValidValue(value, "RequiereTransporte")
            ReportPropertyChanged("RequiereTransporte")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RequiereComedor() As Boolean?
        Get
            Return _RequiereComedor
        End Get
        Set(value As Boolean?)
            ReportPropertyChanging("RequiereComedor")
            _RequiereComedor = StructuralObject.SetValidValue(value, "RequiereComedor")
            ReportPropertyChanged("RequiereComedor")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HorarioNoDisponible() As String
        Get
            Return _HorarioNoDisponible
        End Get
        Set(value As String)
            ReportPropertyChanging("HorarioNoDisponible")
            ' This free text is stored as given. Nothing in this class parses its content.
            _HorarioNoDisponible = StructuralObject.SetValidValue(value, True, "HorarioNoDisponible")
            ReportPropertyChanged("HorarioNoDisponible")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroAlumnosClaseActual() As Long?
        Get
            Return _NumeroAlumnosClaseActual
        End Get
        Set(value As Long?)
            ReportPropertyChanging("NumeroAlumnosClaseActual")
            ' The pupil count is not checked against any class size. It is simply the stored
            ' number.
            _NumeroAlumnosClaseActual = StructuralObject.SetValidValue(value, "NumeroAlumnosClaseActual")
            ReportPropertyChanged("NumeroAlumnosClaseActual")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionNivelTrinity() As String
        Get
            Return _DescripcionNivelTrinity
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionNivelTrinity")
            _DescripcionNivelTrinity = StructuralObject.SetValidValue(value, True, "DescripcionNivelTrinity")
            ReportPropertyChanged("DescripcionNivelTrinity")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idClaseActual() As Integer?
        Get
            Return _idClaseActual
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idClaseActual")
            _idClaseActual = StructuralObject.SetValidValue(value, "idClaseActual")
            ReportPropertyChanged("idClaseActual")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreProfesor() As String
        Get
            Return _NombreProfesor
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreProfesor")
            ' The teacher's name is stored text, not looked up from idProfesor. The two can
            ' disagree on an instance where only one was set.
            _NombreProfesor = StructuralObject.SetValidValue(value, True, "NombreProfesor")
            ReportPropertyChanged("NombreProfesor")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idProfesor() As Integer?
        Get
            Return _idProfesor
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idProfesor")
            _idProfesor = StructuralObject.SetValidValue(value, "idProfesor")
            ReportPropertyChanged("idProfesor")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionClase() As String
        Get
            Return _DescripcionClase
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionClase")
            _DescripcionClase = StructuralObject.SetValidValue(value, True, "DescripcionClase")
            ReportPropertyChanged("DescripcionClase")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TituloLibroTexto() As String
        Get
            Return _TituloLibroTexto
        End Get
        Set(value As String)
            ReportPropertyChanging("TituloLibroTexto")
            ' Setting the title, or AnnosConMismoLibro, raises no change event for LibroTextoAño.
            ' That property is recomputed only when it is read.
            _TituloLibroTexto = StructuralObject.SetValidValue(value, True, "TituloLibroTexto")
            ReportPropertyChanged("TituloLibroTexto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property AnnosConMismoLibro() As Integer?
        Get
            Return _AnnosConMismoLibro
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("AnnosConMismoLibro")
            ' A negative or zero count is accepted here. Being below 2, it makes LibroTextoAño
            ' return the bare title.
            _AnnosConMismoLibro = StructuralObject.SetValidValue(value, "AnnosConMismoLibro")
            ReportPropertyChanged("AnnosConMismoLibro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CursoAcademia() As String
        Get
            Return _CursoAcademia
        End Get
        Set(value As String)
            ReportPropertyChanging("CursoAcademia")
            ' CursoAcademia, CursoAcademico, CursoActual and CursoEscolar are four distinct string
            ' fields. Setting one leaves the others as they were.
            _CursoAcademia = StructuralObject.SetValidValue(value, True, "CursoAcademia")
            ReportPropertyChanged("CursoAcademia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Aula() As String
        Get
            Return _Aula
        End Get
        Set(value As String)
            ReportPropertyChanging("Aula")
            _Aula = StructuralObject.SetValidValue(value, True, "Aula")
            ReportPropertyChanged("Aula")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Faltas() As Long?
        Get
            Return _Faltas
        End Get
        Set(value As Long?)
            ReportPropertyChanging("Faltas")
            ' This absence count is a whole number. FaltasRefuerzo below is a Decimal?, and this
            ' class never combines the two.
            _Faltas = StructuralObject.SetValidValue(value, "Faltas")
            ReportPropertyChanged("Faltas")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FaltasRefuerzo() As Decimal?
        Get
            Return _FaltasRefuerzo
        End Get
        Set(value As Decimal?)
            ReportPropertyChanging("FaltasRefuerzo")
            _FaltasRefuerzo = StructuralObject.SetValidValue(value, "FaltasRefuerzo")
            ReportPropertyChanged("FaltasRefuerzo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroClasesOfrecidas() As Decimal?
        Get
            Return _NumeroClasesOfrecidas
        End Get
        Set(value As Decimal?)
            ReportPropertyChanging("NumeroClasesOfrecidas")
            _NumeroClasesOfrecidas = StructuralObject.SetValidValue(value, "NumeroClasesOfrecidas")
            ReportPropertyChanged("NumeroClasesOfrecidas")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroClasesOfrecidasPendientes() As Decimal?
        Get
            Return _NumeroClasesOfrecidasPendientes
        End Get
        Set(value As Decimal?)
            ReportPropertyChanging("NumeroClasesOfrecidasPendientes")
            ' The pending count is not derived from NumeroClasesOfrecidas here. Each is stored as
            ' assigned.
            _NumeroClasesOfrecidasPendientes = StructuralObject.SetValidValue(value, "NumeroClasesOfrecidasPendientes")
            ReportPropertyChanged("NumeroClasesOfrecidasPendientes")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCurso() As Integer?
        Get
            Return _idCurso
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idCurso")
            ' The course id is not checked against FechaInicioCurso or FechaFinCurso.
            _idCurso = StructuralObject.SetValidValue(value, "idCurso")
            ReportPropertyChanged("idCurso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaInicioCurso() As Date?
        Get
            Return _FechaInicioCurso
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaInicioCurso")
            _FechaInicioCurso = StructuralObject.SetValidValue(value, "FechaInicioCurso")
            ReportPropertyChanged("FechaInicioCurso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFinCurso() As Date?
        Get
            Return _FechaFinCurso
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaFinCurso")
            _FechaFinCurso = StructuralObject.SetValidValue(value, "FechaFinCurso")
            ReportPropertyChanged("FechaFinCurso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CursoAcademico() As String
        Get
            Return _CursoAcademico
        End Get
        Set(value As String)
            ReportPropertyChanging("CursoAcademico")
            _CursoAcademico = StructuralObject.SetValidValue(value, True, "CursoAcademico")
            ReportPropertyChanged("CursoAcademico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property LibroEscolar() As String
        Get
            Return _LibroEscolar
        End Get
        Set(value As String)
            ReportPropertyChanging("LibroEscolar")
            ' LibroEscolar is separate from TituloLibroTexto. LibroTextoAño reads only
            ' TituloLibroTexto.
            _LibroEscolar = StructuralObject.SetValidValue(value, True, "LibroEscolar")
            ReportPropertyChanged("LibroEscolar")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CentroAcademico() As String
        Get
            Return _CentroAcademico
        End Get
        Set(value As String)
            ReportPropertyChanging("CentroAcademico")
            ' This name text is separate from the Integer? idCentroAcademico. Setting one does not
            ' update the other.
            _CentroAcademico = StructuralObject.SetValidValue(value, True, "CentroAcademico")
            ReportPropertyChanged("CentroAcademico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idClaseAnterior() As Integer?
        Get
            Return _idClaseAnterior
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idClaseAnterior")
            _idClaseAnterior = StructuralObject.SetValidValue(value, "idClaseAnterior")
            ReportPropertyChanged("idClaseAnterior")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ClaseAnterior() As String
        Get
            Return _ClaseAnterior
        End Get
        Set(value As String)
            ReportPropertyChanging("ClaseAnterior")
            ' The previous class name is stored apart from idClaseAnterior and is not looked up
            ' from it.
            _ClaseAnterior = StructuralObject.SetValidValue(value, True, "ClaseAnterior")
            ReportPropertyChanged("ClaseAnterior")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionNivelTrinityAnterior() As String
        Get
            Return _DescripcionNivelTrinityAnterior
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionNivelTrinityAnterior")
            _DescripcionNivelTrinityAnterior = StructuralObject.SetValidValue(value, True, "DescripcionNivelTrinityAnterior")
            ReportPropertyChanged("DescripcionNivelTrinityAnterior")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAlumnoClase() As Integer?
        Get
            Return _idAlumnoClase
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idAlumnoClase")
            _idAlumnoClase = StructuralObject.SetValidValue(value, "idAlumnoClase")
            ReportPropertyChanged("idAlumnoClase")
        End Set
    End Property

    ''' <summary>
    ''' Textbook title with the years of reuse appended from the second year on. Returns an empty
    ''' string when there is no title, whatever the year count. It carries no EdmScalarProperty or
    ''' DataMember, so it is neither mapped nor included in data-contract serialization. The same
    ''' applies to the other computed properties below.
    ''' </summary>
    Public ReadOnly Property LibroTextoAño As String
        Get
            ' With no title, an empty string is returned and the year count is ignored.
            If TituloLibroTexto.NothingAVacio <> "" Then
                ' A Nothing AnnosConMismoLibro is treated like fewer than two years, so the bare
                ' title is returned.
                If AnnosConMismoLibro Is Nothing OrElse AnnosConMismoLibro < 2 Then
                    ' The Is Nothing test before < 2 matters. Nothing < 2 yields Nothing, which
                    ' the If treats as False. Without the test, a missing count would reach the
                    ' Else branch and return the title followed by " ()", because an empty
                    ' Integer? converts to an empty string.
                    Return TituloLibroTexto
                Else
                    ' For example, 3 years gives the title followed by " (3)", while 0 or 1 years
                    ' gives the bare title.
                    Return TituloLibroTexto & " (" & AnnosConMismoLibro.ToString & ")"
                End If
            Else
                ' A missing title returns a string rather than Nothing, so callers can concatenate
                ' the result directly.
                Return ""
            End If

        End Get
    End Property

    ''' <summary>
    ''' Photo file row for idFicheroFoto. Each read runs a fresh query and nothing is cached, unlike
    ''' RefuerzosActuales.
    ''' </summary>
    Public ReadOnly Property ficheros As ficheros
        Get
            ' Any failure in the lookup returns Nothing, so callers cannot tell a missing photo
            ' from a failed query.
            Try
                ' The entity's own context comes from calnoriaEntities.obtieneContexto with Me as
                ' its argument. Only that context's connection state decides whether the fallback
                ' below is used.
                Dim db = calnoriaEntities.obtieneContexto(Me)
                ' When the entity's own context is not open, the lookup uses the context from
                ' Utilidades.NuevaConexion instead.
                If db.Connection.State <> ConnectionState.Open Then
                    ' The replacement context is held only in the local db. A row returned from it
                    ' therefore belongs to that context, not to the one that may be tracking this
                    ' entity.
                    db = Utilidades.NuevaConexion(Utilidades.bbdd, False, False)
                End If
                ' The context lookup runs before this test. Even a Nothing idFicheroFoto goes
                ' through obtieneContexto and, when the connection is not open, through
                ' NuevaConexion.
                If idFicheroFoto IsNot Nothing Then
                    ' First throws when no ficheros row has this id. The Catch below turns that
                    ' into Nothing, the same result as having no photo.
                    Return db.ficheros.First(Function(x) x.idFichero = idFicheroFoto)
                Else
                    Return Nothing
                End If

            Catch ex As Exception
                ' The exception is dropped without being logged or rethrown. This Catch also
                ' covers failures in obtieneContexto and NuevaConexion, not just in the query.
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Age in whole years as of today. Nothing when FechaNacimiento is Nothing.
    ''' </summary>
    Public ReadOnly Property Edad As Integer?
        Get
            ' Today is the local date with no time part. The age changes at local midnight, so
            ' machines in different time zones can disagree for some hours.
            If FechaNacimiento IsNot Nothing Then
                ' Takes the difference in calendar years first, then subtracts one below if this
                ' year's birthday has not yet come.
                Dim edadCalculada = Today.Year - FechaNacimiento.Value.Year
                ' Example: born in June and read in March, 14 calendar years later, gives 14 - 1 =
                ' 13. From June on it gives 14. A birth date stored with a time of day counts as
                ' later than midnight, so the age only goes up the day after the birthday. A 29
                ' February birth is counted a year older from 1 March in non-leap years. A birth
                ' date in the future gives a negative age.
                If FechaNacimiento > Today.AddYears(-edadCalculada) Then edadCalculada -= 1
                Return edadCalculada
            Else
                ' A missing birth date returns Nothing rather than 0, so an unknown age never
                ' counts as a newborn in sorts or averages.
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Display name of the payment method, derived from idFormaPago alone without a database
    ''' lookup.
    ''' </summary>
    Public ReadOnly Property FormaPago As String
        Get
            ' Worked example: idFormaPago 977 gives CONTADO and 978 gives DOMICILIACIÓN BANCARIA.
            ' An id of 979 or 0 gives DESCONOCIDA, and Nothing gives SIN ASIGNAR.
            If idFormaPago IsNot Nothing Then
                ' Ids are matched literally. Any id not listed yields DESCONOCIDA, and a missing
                ' id is reported apart as SIN ASIGNAR.
                Select Case idFormaPago
                    Case 977
                        Return "CONTADO"
                    Case 978
                        Return "DOMICILIACIÓN BANCARIA"
                    Case Else
                        ' Any id other than the two literals returns this label, whatever the
                        ' database holds for that id.
                        Return "DESCONOCIDA"
                End Select
            Else
                ' SIN ASIGNAR comes only from a Nothing id, never from an unlisted number.
                Return "SIN ASIGNAR"
            End If

        End Get
    End Property

    ''' <summary>
    ''' Per-instance cache for RefuerzosActuales, filled on the first read and never refreshed. A
    ''' later group change is not seen by this instance. Every entity fills its own copy, so reading
    ''' the property on many students runs one query per student, and each query loads all rows.
    ''' </summary>
    Private AlumnosRefuerzosActuales As List(Of alumnosgruporefuerzo)

    ''' <summary>
    ''' Name of the open reinforcement group the student belongs to. Returns an empty string when
    ''' the cached list has no membership for this idAlumno.
    ''' </summary>
    Public ReadOnly Property RefuerzosActuales As String
        Get
            ' A list that was loaded empty is not Nothing, so a first read that finds no open
            ' groups keeps that empty result for good. If the query throws instead, the field
            ' stays Nothing and the next read tries again.
            If AlumnosRefuerzosActuales Is Nothing Then
                ' There is no Try and no connection-state check here, unlike in ficheros, so a
                ' failing context or query throws to the caller.
                Dim db = calnoriaEntities.obtieneContexto(Me)
                ' Loads the memberships of every student in the groups this filter on
                ' gruporefuerzo.FechaBaja lets through, not only this student's. Include fetches
                ' each group with its row, so Nombre can be read below without another query per
                ' row.
                AlumnosRefuerzosActuales = db.alumnosgruporefuerzo.Include("gruporefuerzo").Where(Function(x) x.gruporefuerzo.FechaBaja = Nothing).ToList
            End If
            ' If the student belongs to more than one loaded group, only the first match is used.
            ' The query has no ordering, so which group that is depends on the order the database
            ' returns.
            Dim alu = AlumnosRefuerzosActuales.FirstOrDefault(Function(x) x.idAlumno = idAlumno)
            ' Worked example: if the cache holds memberships for idAlumno 5 in groups A and then
            ' B, reading on student 5 returns A's Nombre. Reading on student 7, who has none,
            ' returns the empty string.
            If alu IsNot Nothing Then
                ' Because the list is cached, a group renamed after the first read still shows its
                ' old Nombre on this instance.
                Return alu.gruporefuerzo.Nombre
            Else
                ' The empty string stands both for a student with no membership and for the case
                ' where no open groups were loaded at all.
                Return ""
            End If
        End Get
    End Property

End Class
