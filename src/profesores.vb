' Maps one teacher record of the calnoriaModel entity model onto an Entity Framework EntityObject,
' and adds schedule calculations and an email job on top of it. Scalar properties keep their
' values in private fields and wrap each write in change notifications, so a tracking context sees
' the edit. Navigation properties reach related rows through the RelationshipManager by
' relationship and role name. HorasTrabajadasMesActual and HorasTrabajadasMesAnterior pick a month
' and call HorasTrabajadas, which walks that month day by day over ClasesEnFecha and
' clasesrefuerzo. GeneraCorreoClaseOnline picks today's classes, turns their students into a
' spreadsheet with one sheet per class and passes it to correos.GeneraRegistroCorreo.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports tsl5.Utilidades
Imports System.Runtime.Serialization
Imports System.ComponentModel


''' <summary>
''' The EdmEntityType attribute ties the class to the "profesores" entity type in the calnoriaModel
''' namespace, so the mapping is found through those strings. DataContract with IsReference True
''' makes data contract serialization keep object identity. That lets the cyclic graphs formed by
''' the navigation properties be written without endless recursion.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="profesores")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class profesores
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the scalar properties. Write them through the properties, because only
    ''' the setters raise ReportPropertyChanging and ReportPropertyChanged; a direct field write
    ''' goes unseen by change tracking.
    ''' </summary>
    Private _idProfesor As Integer
    ''' <summary>
    ''' FechaAlta also bounds HorasTrabajadas: when it falls after the first of the requested month,
    ''' counting starts on FechaAlta instead.
    ''' </summary>
    Private _FechaAlta As Nullable(Of DateTime)
    Private _FechaBaja As Nullable(Of DateTime)
    Private _DocumentoIdentidad As String
    Private _Nombre As String
    Private _Apellidos As String
    Private _Sexo As String
    Private _Direccion As String
    Private _CodigoMunicipio As String
    Private _CodigoPostal As String
    Private _Poblacion As String
    Private _Provincia As String
    Private _Nacion As String
    Private _Tlf1 As String
    Private _Tlf2 As String
    Private _email1 As String
    Private _email2 As String
    Private _IBAN As String
    Private _TitularCuentaBancaria As String
    Private _FechaCreacion As Nullable(Of DateTime)
    Private _FechaModificacion As Nullable(Of DateTime)
    Private _idCausaBaja As Nullable(Of Integer)
    Private _Observaciones As String
    Private _idUsuarioCreador As Nullable(Of Integer)
    Private _idUsuarioModificador As Nullable(Of Integer)
    Private _idUsuario As Nullable(Of Integer)
    Private _TipoFiltro As Nullable(Of Integer)
    Private _idCuentaCorreo As Nullable(Of Integer)
    Private _PermisoConexionesRemotas As Nullable(Of Boolean)
    Private _DireccionExtranjero As String
    Private _CodigoPostalExtranjero As String
    Private _PoblacionExtranjero As String
    Private _TlfExtranjero1 As String
    Private _TlfExtranjero2 As String
    Private _idFicheroFoto As Nullable(Of Integer)

    ''' <summary>
    ''' Factory that sets only the key; every other field keeps its default (Nothing for references
    ''' and nullables). The key setter skips equal values, so Createprofesores(0) raises no change
    ''' notification, while Createprofesores(5) raises one changing/changed pair for idProfesor.
    ''' </summary>
    Public Shared Function Createprofesores(idProfesor As Integer) As profesores
        Dim profesor As profesores = New profesores
        profesor.idProfesor = idProfesor
        Return profesor
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idProfesor() As Integer
        Get
            Return _idProfesor
        End Get
        Set(ByVal value As Integer)
            ' Only the key setter compares before writing, so assigning the current key does
            ' nothing. Every other setter below reports a change on each assignment, even when the
            ' value is the same.
            If (_idProfesor <> value) Then
                ReportPropertyChanging("idProfesor")
                ' For a non-nullable Integer, SetValidValue has nothing to check and returns the
                ' value; the name argument only labels a possible error.
                _idProfesor = StructuralObject.SetValidValue(value, "idProfesor")
                ReportPropertyChanged("idProfesor")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAlta() As Nullable(Of DateTime)
        Get
            Return _FechaAlta
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' There is no equality check here. Assigning the value already held still goes through
            ' the changing/changed pair, which a tracking context records as a modification of
            ' FechaAlta.
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentoIdentidad() As String
        Get
            Return _DocumentoIdentidad
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DocumentoIdentidad")
            ' The True argument is SetValidValue's isNullable flag, so Nothing is stored as given;
            ' with False, Nothing would raise a ConstraintException naming the property. Every
            ' String setter in this class passes True.
            _DocumentoIdentidad = StructuralObject.SetValidValue(value, True, "DocumentoIdentidad")
            ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            ' Nombre is joined with Apellidos by NombreCompleto, and GeneraCorreoClaseOnline also
            ' puts it in the email subject and greeting.
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Apellidos() As String
        Get
            Return _Apellidos
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Apellidos")
            _Apellidos = StructuralObject.SetValidValue(value, True, "Apellidos")
            ReportPropertyChanged("Apellidos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Sexo() As String
        Get
            Return _Sexo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Sexo")
            ' No length or content rule applies; any string, including Nothing or an empty string,
            ' passes SetValidValue with isNullable True.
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
        Set(ByVal value As String)
            ReportPropertyChanging("Direccion")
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
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoMunicipio")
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
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Poblacion() As String
        Get
            Return _Poblacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Poblacion")
            _Poblacion = StructuralObject.SetValidValue(value, True, "Poblacion")
            ReportPropertyChanged("Poblacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Provincia() As String
        Get
            Return _Provincia
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Provincia")
            _Provincia = StructuralObject.SetValidValue(value, True, "Provincia")
            ReportPropertyChanged("Provincia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nacion() As String
        Get
            Return _Nacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nacion")
            _Nacion = StructuralObject.SetValidValue(value, True, "Nacion")
            ReportPropertyChanged("Nacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tlf1() As String
        Get
            Return _Tlf1
        End Get
        Set(ByVal value As String)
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
        Set(ByVal value As String)
            ReportPropertyChanging("Tlf2")
            _Tlf2 = StructuralObject.SetValidValue(value, True, "Tlf2")
            ReportPropertyChanged("Tlf2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email1() As String
        Get
            Return _email1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("email1")
            ' GeneraCorreoClaseOnline passes email1 to the email record, so the value assigned
            ' here decides that address.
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
        Set(ByVal value As String)
            ReportPropertyChanging("email2")
            _email2 = StructuralObject.SetValidValue(value, True, "email2")
            ReportPropertyChanged("email2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBAN")
            ' The value is stored exactly as given. This setter checks no format and strips no
            ' spaces, so any formatting rule must be applied before assignment.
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
        Set(ByVal value As String)
            ReportPropertyChanging("TitularCuentaBancaria")
            _TitularCuentaBancaria = StructuralObject.SetValidValue(value, True, "TitularCuentaBancaria")
            ReportPropertyChanged("TitularCuentaBancaria")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As Nullable(Of DateTime)
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaCreacion")
            ' Only this setter writes the value; no member of this class fills it in. The same
            ' holds for FechaModificacion and the user id fields below.
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaModificacion() As Nullable(Of DateTime)
        Get
            Return _FechaModificacion
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaModificacion")
            _FechaModificacion = StructuralObject.SetValidValue(value, "FechaModificacion")
            ReportPropertyChanged("FechaModificacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaBaja() As Nullable(Of Integer)
        Get
            Return _idCausaBaja
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCausaBaja")
            ' A nullable Integer passes straight through SetValidValue, and Nothing clears the
            ' value. The enumeraciones navigation property further down is a separate member with
            ' its own setter.
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador() As Nullable(Of Integer)
        Get
            Return _idUsuarioCreador
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioCreador")
            _idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador() As Nullable(Of Integer)
        Get
            Return _idUsuarioModificador
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoFiltro() As Nullable(Of Integer)
        Get
            Return _TipoFiltro
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("TipoFiltro")
            _TipoFiltro = StructuralObject.SetValidValue(value, "TipoFiltro")
            ReportPropertyChanged("TipoFiltro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCuentaCorreo() As Nullable(Of Integer)
        Get
            Return _idCuentaCorreo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCuentaCorreo")
            _idCuentaCorreo = StructuralObject.SetValidValue(value, "idCuentaCorreo")
            ReportPropertyChanged("idCuentaCorreo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PermisoConexionesRemotas() As Nullable(Of Boolean)
        Get
            Return _PermisoConexionesRemotas
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ReportPropertyChanging("PermisoConexionesRemotas")
            ' Holds three states: True, False or Nothing. Code reading it must decide how Nothing
            ' counts, since If on a Nothing Boolean? takes the False branch in Visual Basic.
            _PermisoConexionesRemotas = StructuralObject.SetValidValue(value, "PermisoConexionesRemotas")
            ReportPropertyChanged("PermisoConexionesRemotas")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DireccionExtranjero() As String
        Get
            Return _DireccionExtranjero
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("DireccionExtranjero")
            _DireccionExtranjero = StructuralObject.SetValidValue(value, True, "DireccionExtranjero")
            ReportPropertyChanged("DireccionExtranjero")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostalExtranjero() As String
        Get
            Return _CodigoPostalExtranjero
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoPostalExtranjero")
            _CodigoPostalExtranjero = StructuralObject.SetValidValue(value, True, "CodigoPostalExtranjero")
            ReportPropertyChanged("CodigoPostalExtranjero")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PoblacionExtranjero() As String
        Get
            Return _PoblacionExtranjero
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("PoblacionExtranjero")
            _PoblacionExtranjero = StructuralObject.SetValidValue(value, True, "PoblacionExtranjero")
            ReportPropertyChanged("PoblacionExtranjero")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TlfExtranjero1() As String
        Get
            Return _TlfExtranjero1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TlfExtranjero1")
            _TlfExtranjero1 = StructuralObject.SetValidValue(value, True, "TlfExtranjero1")
            ReportPropertyChanged("TlfExtranjero1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TlfExtranjero2() As String
        Get
            Return _TlfExtranjero2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TlfExtranjero2")
            _TlfExtranjero2 = StructuralObject.SetValidValue(value, True, "TlfExtranjero2")
            ReportPropertyChanged("TlfExtranjero2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroFoto() As Nullable(Of Integer)
        Get
            Return _idFicheroFoto
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroFoto")
            _idFicheroFoto = StructuralObject.SetValidValue(value, "idFicheroFoto")
            ReportPropertyChanged("idFicheroFoto")
        End Set
    End Property


    ''' <summary>
    ''' Collection properties like this one return the EntityCollection the RelationshipManager
    ''' holds for the relationship "calnoriaModel.albaranestrabajo_profesores" and the target role
    ''' "albaranestrabajo"; both strings must match the model exactly. XmlIgnore and SoapIgnore keep
    ''' the collection out of XML and SOAP serialization, while DataMember keeps it in data contract
    ''' serialization.
    ''' </summary>
    <EdmRelationshipNavigationProperty("calnoriaModel", "albaranestrabajo_profesores", "albaranestrabajo")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property albaranestrabajo() As EntityCollection(Of albaranestrabajo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of albaranestrabajo)("calnoriaModel.albaranestrabajo_profesores", "albaranestrabajo")
        End Get
        Set(ByVal value As EntityCollection(Of albaranestrabajo))
            ' Assigning Nothing is ignored rather than clearing the relationship. A non-null
            ' collection goes to InitializeRelatedCollection, which attaches it as this end of the
            ' relationship; every collection setter below follows the same rule.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of albaranestrabajo)("calnoriaModel.albaranestrabajo_profesores", "albaranestrabajo", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "calificacionesporunidad_profesor", "calificacionesporunidad")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property calificacionesporunidad() As EntityCollection(Of calificacionesporunidad)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificacionesporunidad)("calnoriaModel.calificacionesporunidad_profesor", "calificacionesporunidad")
        End Get
        Set(ByVal value As EntityCollection(Of calificacionesporunidad))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificacionesporunidad)("calnoriaModel.calificacionesporunidad_profesor", "calificacionesporunidad", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' ClasesActuales, ClasesEnFecha, HorasTrabajadas and GeneraCorreoClaseOnline all read classes
    ''' and their cursos through this collection, so its contents drive every hour and student
    ''' figure below.
    ''' </summary>
    <EdmRelationshipNavigationProperty("calnoriaModel", "clases_profesores", "clases")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property clases() As EntityCollection(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_profesores", "clases")
        End Get
        Set(ByVal value As EntityCollection(Of clases))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_profesores", "clases", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' HorasTrabajadas reads this collection once for every day of a month, keeping the rows whose
    ''' Fecha equals the day being counted.
    ''' </summary>
    <EdmRelationshipNavigationProperty("calnoriaModel", "ClasesRefuerzos_profesores", "clasesrefuerzo")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property clasesrefuerzo() As EntityCollection(Of clasesrefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clasesrefuerzo)("calnoriaModel.ClasesRefuerzos_profesores", "clasesrefuerzo")
        End Get
        Set(ByVal value As EntityCollection(Of clasesrefuerzo))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clasesrefuerzo)("calnoriaModel.ClasesRefuerzos_profesores", "clasesrefuerzo", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Single-valued navigation: reading returns cuentascorreoReference.Value and writing sets it,
    ''' so assigning Nothing removes the link. The same get/set pattern repeats for enumeraciones,
    ''' ficheros, municipios and the three usuarios properties.
    ''' </summary>
    <EdmRelationshipNavigationProperty("calnoriaModel", "profesores_cuentascorreo", "cuentascorreo")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property cuentascorreo() As cuentascorreo
        Get
            Return Me.cuentascorreoReference.Value
        End Get
        Set(ByVal value As cuentascorreo)
            Me.cuentascorreoReference.Value = value
        End Set
    End Property

    ''' <summary>
    ''' The EntityReference itself, hidden from designer property grids by Browsable False. Its
    ''' getter asks the RelationshipManager for relationship
    ''' "calnoriaModel.profesores_cuentascorreo", role "cuentascorreo".
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property cuentascorreoReference() As EntityReference(Of cuentascorreo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("calnoriaModel.profesores_cuentascorreo", "cuentascorreo")
        End Get
        Set(ByVal value As EntityReference(Of cuentascorreo))
            ' As with the collections, a Nothing reference is ignored and a non-null one is
            ' attached with InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentascorreo)("calnoriaModel.profesores_cuentascorreo", "cuentascorreo", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Reached through the association "profesores_causasbaja", so this is only the enumeraciones
    ''' row linked by that association, not any enumeraciones row in general.
    ''' </summary>
    <EdmRelationshipNavigationProperty("calnoriaModel", "profesores_causasbaja", "enumeraciones")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property enumeraciones() As enumeraciones
        Get
            Return Me.enumeracionesReference.Value
        End Get
        Set(ByVal value As enumeraciones)
            Me.enumeracionesReference.Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.profesores_causasbaja", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.profesores_causasbaja", "enumeraciones", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "evaluaciones_profesor", "evaluaciones")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property evaluaciones() As EntityCollection(Of evaluaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of evaluaciones)("calnoriaModel.evaluaciones_profesor", "evaluaciones")
        End Get
        Set(ByVal value As EntityCollection(Of evaluaciones))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of evaluaciones)("calnoriaModel.evaluaciones_profesor", "evaluaciones", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Same target type as evaluaciones, but bound to a different association,
    ''' "evaluaciones_profesorasistente". Each collection lists only rows linked through its own
    ''' association, and swapping the relationship names would put rows under the wrong role.
    ''' </summary>
    <EdmRelationshipNavigationProperty("calnoriaModel", "evaluaciones_profesorasistente", "evaluaciones")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property evaluaciones1() As EntityCollection(Of evaluaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of evaluaciones)("calnoriaModel.evaluaciones_profesorasistente", "evaluaciones")
        End Get
        Set(ByVal value As EntityCollection(Of evaluaciones))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of evaluaciones)("calnoriaModel.evaluaciones_profesorasistente", "evaluaciones", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "evaluacionespersonalizadas_profesor", "evaluacionespersonalizadas")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property evaluacionespersonalizadas() As EntityCollection(Of evaluacionespersonalizadas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of evaluacionespersonalizadas)("calnoriaModel.evaluacionespersonalizadas_profesor", "evaluacionespersonalizadas")
        End Get
        Set(ByVal value As EntityCollection(Of evaluacionespersonalizadas))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of evaluacionespersonalizadas)("calnoriaModel.evaluacionespersonalizadas_profesor", "evaluacionespersonalizadas", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "expedientes_profesores", "expedientesprofesores")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property expedientesprofesores() As EntityCollection(Of expedientesprofesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientesprofesores)("calnoriaModel.expedientes_profesores", "expedientesprofesores")
        End Get
        Set(ByVal value As EntityCollection(Of expedientesprofesores))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientesprofesores)("calnoriaModel.expedientes_profesores", "expedientesprofesores", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "faltasasistenciaprofesores_00_profesor", "faltasasistenciaprofesores")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property faltasasistenciaprofesores() As EntityCollection(Of faltasasistenciaprofesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of faltasasistenciaprofesores)("calnoriaModel.faltasasistenciaprofesores_00_profesor", "faltasasistenciaprofesores")
        End Get
        Set(ByVal value As EntityCollection(Of faltasasistenciaprofesores))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of faltasasistenciaprofesores)("calnoriaModel.faltasasistenciaprofesores_00_profesor", "faltasasistenciaprofesores", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Second collection of faltasasistenciaprofesores, bound to "_01_profesorsustituto" instead of
    ''' "_00_profesor". Each collection lists only rows linked to this teacher through its own
    ''' association.
    ''' </summary>
    <EdmRelationshipNavigationProperty("calnoriaModel", "faltasasistenciaprofesores_01_profesorsustituto", "faltasasistenciaprofesores")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property faltasasistenciaprofesores1() As EntityCollection(Of faltasasistenciaprofesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of faltasasistenciaprofesores)("calnoriaModel.faltasasistenciaprofesores_01_profesorsustituto", "faltasasistenciaprofesores")
        End Get
        Set(ByVal value As EntityCollection(Of faltasasistenciaprofesores))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of faltasasistenciaprofesores)("calnoriaModel.faltasasistenciaprofesores_01_profesorsustituto", "faltasasistenciaprofesores", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "profesores_ficheros", "ficheros")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property ficheros() As ficheros
        Get
            Return Me.ficherosReference.Value
        End Get
        Set(ByVal value As ficheros)
            Me.ficherosReference.Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.profesores_ficheros", "ficheros")
        End Get
        Set(ByVal value As EntityReference(Of ficheros))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("calnoriaModel.profesores_ficheros", "ficheros", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "materialentregado_profesor", "materialentregado")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property materialentregado() As EntityCollection(Of materialentregado)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of materialentregado)("calnoriaModel.materialentregado_profesor", "materialentregado")
        End Get
        Set(ByVal value As EntityCollection(Of materialentregado))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of materialentregado)("calnoriaModel.materialentregado_profesor", "materialentregado", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "movimientosproductos_profesores", "movimientosproductos")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property movimientosproductos() As EntityCollection(Of movimientosproductos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientosproductos)("calnoriaModel.movimientosproductos_profesores", "movimientosproductos")
        End Get
        Set(ByVal value As EntityCollection(Of movimientosproductos))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientosproductos)("calnoriaModel.movimientosproductos_profesores", "movimientosproductos", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "profesores_municipios", "municipios")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property municipios() As municipios
        Get
            Return Me.municipiosReference.Value
        End Get
        Set(ByVal value As municipios)
            Me.municipiosReference.Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property municipiosReference() As EntityReference(Of municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.profesores_municipios", "municipios")
        End Get
        Set(ByVal value As EntityReference(Of municipios))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of municipios)("calnoriaModel.profesores_municipios", "municipios", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "preevaluaciones_profesor", "preevaluaciones")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property preevaluaciones() As EntityCollection(Of preevaluaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of preevaluaciones)("calnoriaModel.preevaluaciones_profesor", "preevaluaciones")
        End Get
        Set(ByVal value As EntityCollection(Of preevaluaciones))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of preevaluaciones)("calnoriaModel.preevaluaciones_profesor", "preevaluaciones", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Like evaluaciones1, this is a second preevaluaciones collection, told apart from
    ''' preevaluaciones only by the "_profesorasistente" association name.
    ''' </summary>
    <EdmRelationshipNavigationProperty("calnoriaModel", "preevaluaciones_profesorasistente", "preevaluaciones")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property preevaluaciones1() As EntityCollection(Of preevaluaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of preevaluaciones)("calnoriaModel.preevaluaciones_profesorasistente", "preevaluaciones")
        End Get
        Set(ByVal value As EntityCollection(Of preevaluaciones))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of preevaluaciones)("calnoriaModel.preevaluaciones_profesorasistente", "preevaluaciones", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "PreparacionesExamenes_profesores", "preparacionesexamenes")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property preparacionesexamenes() As EntityCollection(Of preparacionesexamenes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of preparacionesexamenes)("calnoriaModel.PreparacionesExamenes_profesores", "preparacionesexamenes")
        End Get
        Set(ByVal value As EntityCollection(Of preparacionesexamenes))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of preparacionesexamenes)("calnoriaModel.PreparacionesExamenes_profesores", "preparacionesexamenes", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Three references to usuarios exist, told apart only by relationship name: usuarios uses
    ''' "profesores_usuarios", usuarios1 uses "profesores_usuarioscreadores" and usuarios2 uses
    ''' "profesores_usuariosmodificadores".
    ''' </summary>
    <EdmRelationshipNavigationProperty("calnoriaModel", "profesores_usuarios", "usuarios")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property usuarios() As usuarios
        Get
            Return Me.usuariosReference.Value
        End Get
        Set(ByVal value As usuarios)
            Me.usuariosReference.Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.profesores_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.profesores_usuarios", "usuarios", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "profesores_usuarioscreadores", "usuarios")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property usuarios1() As usuarios
        Get
            Return Me.usuarios1Reference.Value
        End Get
        Set(ByVal value As usuarios)
            Me.usuarios1Reference.Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.profesores_usuarioscreadores", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.profesores_usuarioscreadores", "usuarios", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "profesores_usuariosmodificadores", "usuarios")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property usuarios2() As usuarios
        Get
            Return Me.usuarios2Reference.Value
        End Get
        Set(ByVal value As usuarios)
            Me.usuarios2Reference.Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property usuarios2Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.profesores_usuariosmodificadores", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.profesores_usuariosmodificadores", "usuarios", value)
            End If
        End Set
    End Property


    <EdmRelationshipNavigationProperty("calnoriaModel", "profesoresclases_profesores", "profesoresclases")>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    Public Property profesoresclases() As EntityCollection(Of profesoresclases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of profesoresclases)("calnoriaModel.profesoresclases_profesores", "profesoresclases")
        End Get
        Set(ByVal value As EntityCollection(Of profesoresclases))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of profesoresclases)("calnoriaModel.profesoresclases_profesores", "profesoresclases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A class counts as current when its course's FechaFin is strictly after today and the class
    ''' has no FechaBaja. A course ending today is already excluded. A course with no FechaFin gets
    ''' DateTime.MinValue from GetValueOrDefault and is excluded too. And evaluates both sides, so
    ''' cursos is read for every class, which needs a cursos row reachable from each one. The list
    ''' is rebuilt on every read.
    ''' </summary>
    Public ReadOnly Property ClasesActuales As List(Of clases)
        Get
            Return clases.Where(Function(x) x.cursos.FechaFin.GetValueOrDefault > Now.Date And (Not x.FechaBaja.HasValue)).ToList()
        End Get
    End Property

    ''' <summary>
    ''' Materializes the whole clases collection with ToList, then filters in memory with
    ''' IntervalosFechasCoincidentes against each course's start and end dates. Unlike
    ''' ClasesActuales, it keeps classes that have a FechaBaja. As a parameterized property it is
    ''' called as ClasesEnFecha(start, end).
    ''' </summary>
    Public ReadOnly Property ClasesEnFecha(FechaInicio As Date, FechaFin As Date) As List(Of clases)
        Get
            Return clases.ToList.Where(Function(x) IntervalosFechasCoincidentes(FechaInicio, FechaFin, x.cursos.FechaInicio, x.cursos.FechaFin)).ToList
        End Get
    End Property

    Public ReadOnly Property NumeroClasesActuales As Integer
        Get
            ' Counts a freshly built ClasesActuales list, so each read repeats the filtering.
            Return ClasesActuales.Count
        End Get
    End Property

    Public ReadOnly Property HorasTrabajadasMesActual As String
        Get
            ' The whole current calendar month is covered, including days not yet reached, because
            ' HorasTrabajadas always runs to the month's last day.
            Dim ValorFecha As Date = Now.Date

            Dim Horas As Double = HorasTrabajadas(Me, ValorFecha.Year, ValorFecha.Month)
            ' Splits decimal hours into h:mm. For 7.25 hours, HorasEnteras is 7 and
            ' TimeSpan.FromHours(0.25).TotalMinutes is 15, giving "7:15". For 8.0 hours the
            ' minutes are 0, which PadLeft turns into "00", giving "8:00".
            Dim HorasEnteras As Double = Int(Horas)
            Dim Minutos As Double = TimeSpan.FromHours(Horas - HorasEnteras).TotalMinutes
            Return HorasEnteras.ToString + ":" + Minutos.ToString.PadLeft(2, "0"c)
        End Get
    End Property

    Public ReadOnly Property HorasTrabajadasMesAnterior As String
        Get
            Dim ValorFecha As Date = Now.Date
            Dim Año As Integer = ValorFecha.Year
            ' Previous month: in January, Mes becomes 0, so it wraps to 12 and the year drops by
            ' one before HorasTrabajadas is called.
            Dim Mes As Integer = ValorFecha.Month - 1
            If Mes = 0 Then
                Mes = 12
                Año -= 1
            End If
            Dim Horas As Double = HorasTrabajadas(Me, Año, Mes)
            Dim HorasEnteras As Double = Int(Horas)
            Dim Minutos As Double = TimeSpan.FromHours(Horas - HorasEnteras).TotalMinutes
            Return HorasEnteras.ToString + ":" + Minutos.ToString.PadLeft(2, "0"c)
        End Get
    End Property

    ''' <summary>
    ''' Shared and takes the teacher as a parameter, so it can run for any profesores instance. The
    ''' result is the TotalHoras of a single Horas object that receives every start/end pair
    ''' scheduled for the teacher on each day from FechaInicio to FechaFin.
    ''' </summary>
    Public Shared Function HorasTrabajadas(Profesor As profesores, Año As Integer, Mes As Integer) As Double

        Dim FechaInicio As New Date(Año, Mes, 1)
        ' When FechaAlta is Nothing, the lifted comparison yields Nothing, which If treats as
        ' False, so counting starts on the first of the month. The assignment below runs only when
        ' a value is present and later than that first day.
        If Profesor.FechaAlta > FechaInicio Then
            FechaInicio = Profesor.FechaAlta
        End If

        ' DaysInMonth gives the right end date for 28-, 29-, 30- and 31-day months. A Mes outside
        ' 1 to 12 makes the Date constructor above throw first.
        Dim FechaFin As Date = New Date(Año, Mes, Date.DaysInMonth(Año, Mes))


        ' A teacher whose FechaAlta falls after the month's last day gets 0 before any class is
        ' read. For example, FechaAlta on the 3rd of the next month leaves FechaInicio past
        ' FechaFin.
        If FechaInicio > FechaFin Then Return 0

        Dim Fecha As Date = FechaInicio

        ' The period filter runs once for the whole range. The daily checks below then narrow it
        ' by weekday and by FechaInicioClase.
        Dim ClasesPeriodo As List(Of clases) = Profesor.ClasesEnFecha(FechaInicio, FechaFin)

        Dim HorasMensualesProfesor As New Horas

        Do
            ' Only Monday to Friday have a case, so on Saturdays and Sundays only reinforcement
            ' classes add hours.
            Select Case Fecha.DayOfWeek

                Case DayOfWeek.Monday
                    For Each c In ClasesPeriodo
                        ' Whether a class meets on a weekday is decided by the start time alone;
                        ' the matching end time is passed along as it is.
                        If c.HoraInicioLunes IsNot Nothing Then
                            ' A class counts only from its FechaInicioClase onward. With
                            ' FechaInicioClase on the 15th, a Monday falling on the 8th adds
                            ' nothing, while Mondays on the 15th, 22nd and 29th each add the
                            ' class's Monday pair.
                            If c.FechaInicioClase <= Fecha Then
                                HorasMensualesProfesor.AñadePar(c.HoraInicioLunes, c.HoraFinLunes)
                            End If

                        End If
                    Next

                Case DayOfWeek.Tuesday
                    For Each c In ClasesPeriodo
                        If c.HoraInicioMartes IsNot Nothing Then
                            If c.FechaInicioClase <= Fecha Then
                                HorasMensualesProfesor.AñadePar(c.HoraInicioMartes, c.HoraFinMartes)
                            End If
                        End If
                    Next

                Case DayOfWeek.Wednesday
                    For Each c In ClasesPeriodo
                        If c.HoraInicioMiercoles IsNot Nothing Then
                            If c.FechaInicioClase <= Fecha Then
                                HorasMensualesProfesor.AñadePar(c.HoraInicioMiercoles, c.HoraFinMiercoles)
                            End If
                        End If
                    Next

                Case DayOfWeek.Thursday
                    For Each c In ClasesPeriodo
                        If c.HoraInicioJueves IsNot Nothing Then
                            If c.FechaInicioClase <= Fecha Then
                                HorasMensualesProfesor.AñadePar(c.HoraInicioJueves, c.HoraFinJueves)
                            End If
                        End If
                    Next

                Case DayOfWeek.Friday
                    For Each c In ClasesPeriodo
                        If c.HoraInicioViernes IsNot Nothing Then
                            If c.FechaInicioClase <= Fecha Then
                                HorasMensualesProfesor.AñadePar(c.HoraInicioViernes, c.HoraFinViernes)
                            End If
                        End If
                    Next
            End Select

            ' Reinforcement classes come straight from the teacher's clasesrefuerzo collection,
            ' not from ClasesPeriodo, and match only when their Fecha equals the current day
            ' exactly. The collection is scanned once per day, 31 times for a 31-day month.
            Dim rs As List(Of clasesrefuerzo) = Profesor.clasesrefuerzo.Where(Function(x) x.Fecha = Fecha).ToList
            For Each r In rs
                HorasMensualesProfesor.AñadePar(r.HoraInicio, r.HoraFin)
            Next

            ' Do...Loop Until tests at the end, so the body runs at least once; the early return
            ' has already ensured FechaInicio is not after FechaFin, and FechaFin itself is the
            ' last day counted.
            Fecha = Fecha.AddDays(1)
        Loop Until Fecha > FechaFin

        ' Every pair from every day of the period went into the same object, so this single total
        ' is the month's figure.
        Return HorasMensualesProfesor.TotalHoras

    End Function

    ''' <summary>
    ''' Describes a typical week: each current class's weekday slots go into one Horas per weekday,
    ''' and the five day totals are added. Unlike HorasTrabajadas, it ignores FechaInicioClase and
    ''' reinforcement classes, so a current class whose FechaInicioClase is still ahead counts
    ''' already.
    ''' </summary>
    Public ReadOnly Property HorasSemanalesActuales As Double
        Get
            Dim HorasSemanalesProfesor As Double
            Dim c As IEnumerable(Of clases) = ClasesActuales.Where(Function(x) x.FechaBaja Is Nothing)

            ' A separate object per weekday keeps pairs from different days apart: a Monday pair
            ' and a Tuesday pair with identical times land in different objects.
            Dim Lunes As New Horas
            Dim Martes As New Horas
            Dim Miercoles As New Horas
            Dim Jueves As New Horas
            Dim Viernes As New Horas

            For Each cl In c

                If cl.HoraInicioLunes IsNot Nothing Then
                    ' As in HorasTrabajadas, only the start time is tested before the pair is
                    ' added.
                    Lunes.AñadePar(cl.HoraInicioLunes, cl.HoraFinLunes)
                End If

                If cl.HoraInicioMartes IsNot Nothing Then
                    Martes.AñadePar(cl.HoraInicioMartes, cl.HoraFinMartes)
                End If

                If cl.HoraInicioMiercoles IsNot Nothing Then
                    Miercoles.AñadePar(cl.HoraInicioMiercoles, cl.HoraFinMiercoles)
                End If

                If cl.HoraInicioJueves IsNot Nothing Then
                    Jueves.AñadePar(cl.HoraInicioJueves, cl.HoraFinJueves)
                End If

                If cl.HoraInicioViernes IsNot Nothing Then
                    Viernes.AñadePar(cl.HoraInicioViernes, cl.HoraFinViernes)
                End If

            Next

            HorasSemanalesProfesor = Lunes.TotalHoras + Martes.TotalHoras + Miercoles.TotalHoras + Jueves.TotalHoras + Viernes.TotalHoras
            Return HorasSemanalesProfesor

        End Get
    End Property

    Public ReadOnly Property AlumnosActuales() As List(Of matriculas)
        Get
            ' The property name serves as the result variable, so whatever it holds when the
            ' getter ends is returned. It starts as an empty list, so a teacher with no current
            ' classes gets an empty list, not Nothing.
            AlumnosActuales = New List(Of matriculas)
            For Each c In ClasesActuales
                ' Only enrolments without FechaBaja are kept, each projected to its matriculas
                ' row.
                Dim MatriculasClase As List(Of matriculas) = c.alumnosclases.Where(Function(x) x.FechaBaja Is Nothing).Select(Function(x) x.matriculas).ToList
                ' Union drops duplicates by the default equality of matriculas, so a matricula
                ' reached through two current classes appears once when both paths yield the same
                ' object. Order of first appearance is kept, and each pass builds a new list.
                AlumnosActuales = AlumnosActuales.Union(MatriculasClase).ToList
            Next
        End Get

    End Property

    Public ReadOnly Property NumeroAlumnosActuales As Integer
        Get
            ' Rebuilds the full AlumnosActuales list on every read just to count it.
            NumeroAlumnosActuales = AlumnosActuales.Count
        End Get
    End Property

    Public ReadOnly Property CursoEscolarPredominante As String
        Get
            Try
                ' Ignores Nothing or empty CursoEscolar values, groups the rest and picks the
                ' group with the most students. Sorting by CursoEscolar before grouping makes
                ' groups come out in alphabetical order, and OrderByDescending is stable, so ties
                ' go to the alphabetically first value: three "A", three "B" and one "C" give "A".
                Dim Resultado = (AlumnosActuales.Where(Function(a) Not (a.CursoEscolar Is Nothing) AndAlso a.CursoEscolar <> "").OrderBy(Function(a) a.CursoEscolar).GroupBy(Function(a) a.CursoEscolar, Function(Curso, a) New With {.Curso = Curso, .CursosEscolares = a, .mayor = a.Count}).OrderByDescending(Function(a) a.mayor).FirstOrDefault())
                ' When no current student has a CursoEscolar, the result is "".
                If Resultado Is Nothing Then
                    Return ""
                Else
                    Return Resultado.Curso
                End If
            Catch ex As Exception
                ' Any exception while building the student list or grouping is swallowed and
                ' reported as "", the same result as having no data.
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property NombreCompleto As String
        Get
            ' Visual Basic treats a Nothing String as empty when concatenating, so Nombre "X" with
            ' Apellidos Nothing gives "X ", and both Nothing give a single space.
            Return Nombre + " " + Apellidos
        End Get
    End Property

    ''' <summary>
    ''' A plain auto-property with no Edm or DataMember attribute, so it is part of neither the
    ''' entity model nor the data contract. It holds whatever list a caller assigns and starts as
    ''' Nothing.
    ''' </summary>
    Public Property ProductosEntregadosAImprimir() As List(Of movimientosproductos)

#Region "Otras funciones"

    ''' <summary>
    ''' Builds today's list of online students per class and registers one email with an xlsx
    ''' attachment; when no class qualifies, nothing is produced. Both parameters are optional: bd
    ''' defaults to a new connection, and Clases replaces the built-in selection.
    ''' </summary>
    Public Sub GeneraCorreoClaseOnline(Optional bd As calnoriaEntities = Nothing, Optional Clases As List(Of clases) = Nothing)

        ' Without a context from the caller, a new one is opened through Utilidades.NuevaConexion.
        ' It is used only for the two lookups and the email record at the end.
        If bd Is Nothing Then bd = Utilidades.NuevaConexion(Utilidades.bbdd, False, False)

        Dim Hoy As Date = Date.Today

        Dim ClasesProfesor As List(Of clases)

        If Clases Is Nothing Then
            ' Default selection: a class with no FechaBaja, a FechaInicioClase already reached,
            ' and a course running today (start on or before, end on or after). It must also have
            ' at least one active online enrolment or "ONLINE" in Descripcion, a case-sensitive
            ' match.
            ClasesProfesor = Me.clases.Where(Function(x) x.cursos.FechaInicio <= Hoy And (x.alumnosclases.Any(Function(y) y.Online And Not y.FechaBaja.HasValue) Or x.Descripcion.Contains("ONLINE")) And x.cursos.FechaFin >= Hoy And x.FechaBaja Is Nothing And x.FechaInicioClase <= Hoy).ToList()
        Else
            ' A caller-supplied list skips all of those checks; only the weekday filter and the
            ' active-student filter below apply to it.
            ClasesProfesor = Clases
        End If

        ' Keeps only classes with a start time on today's weekday and sorts them by that time, so
        ' the sheets come out in timetable order. On Saturday and Sunday the list becomes empty
        ' and no email is produced.
        Select Case Hoy.DayOfWeek

            Case DayOfWeek.Monday
                ClasesProfesor = ClasesProfesor.Where(Function(x) x.HoraInicioLunes.HasValue).OrderBy(Function(x) x.HoraInicioLunes).ToList

            Case DayOfWeek.Tuesday
                ClasesProfesor = ClasesProfesor.Where(Function(x) x.HoraInicioMartes.HasValue).OrderBy(Function(x) x.HoraInicioMartes).ToList

            Case DayOfWeek.Wednesday
                ClasesProfesor = ClasesProfesor.Where(Function(x) x.HoraInicioMiercoles.HasValue).OrderBy(Function(x) x.HoraInicioMiercoles).ToList

            Case DayOfWeek.Thursday
                ClasesProfesor = ClasesProfesor.Where(Function(x) x.HoraInicioJueves.HasValue).OrderBy(Function(x) x.HoraInicioJueves).ToList

            Case DayOfWeek.Friday
                ClasesProfesor = ClasesProfesor.Where(Function(x) x.HoraInicioViernes.HasValue).OrderBy(Function(x) x.HoraInicioViernes).ToList

            Case Else
                ClasesProfesor = New List(Of clases)

        End Select

        ' A class stays only if it has at least one enrolment without FechaBaja, online or not;
        ' the per-student online filter comes in the loop.
        ClasesProfesor = ClasesProfesor.Where(Function(x) x.alumnosclases.Any(Function(y) Not y.FechaBaja.HasValue)).ToList

        If ClasesProfesor.Count > 0 Then

            ' ll and ListaNombresHojas are filled in step, so the nth list of students goes with
            ' the nth sheet name.
            Dim ll As New List(Of List(Of AlumnoEmail))
            Dim ListaNombresHojas As New List(Of String)

            Dim i As Integer = 0
            For Each c In ClasesProfesor
                i += 1

                ' In a class whose Descripcion contains "ONLINE", every student without FechaBaja
                ' is listed. Otherwise only rows flagged Online and without FechaBaja are listed.
                Dim Alumnos = c.alumnosclases.Where(Function(x) Not x.FechaBaja.HasValue And (c.Descripcion.Contains("ONLINE") Or x.Online)).ToList.Select(
                    Function(x) New AlumnoEmail With {.Name = x.alumnos.NombreCompleto, .Email = x.alumnos.EmailAlumno, .Reinforcement = x.ComoRefuerzo}).ToList
                ' Sheet names follow position in ClasesProfesor: the first class becomes "Class
                ' 1", the second "Class 2", and so on.
                ListaNombresHojas.Add("Class " + i.ToString)
                ll.Add(Alumnos)

            Next

            ' Converts the student lists into xlsx bytes, with the lists and their sheet names
            ' passed in matching positions.
            Dim wb As Byte() = tsWPF.Utilidades.Varias.ListaIEnumerableAExcel(Of AlumnoEmail)(ll, ListaNombresHojas)

            ' Loads the bytes into a DevExpress Workbook so the generated sheets can be given
            ' headings before sending.
            Dim ssWorkbook As New DevExpress.Spreadsheet.Workbook()
            ssWorkbook.LoadDocument(wb)

            ' The counter restarts and the same ordered list is walked again, so "Class " + i
            ' finds the sheet built for the same class. Reordering either loop would put headings
            ' on the wrong sheets.
            i = 0
            For Each c In ClasesProfesor
                i += 1
                With ssWorkbook.Worksheets("Class " + i.ToString)
                    ' Two rows are inserted at the top, pushing the generated table down, and A1
                    ' becomes a heading merged across columns A to C.
                    .Rows.Insert(0, 2)
                    .MergeCells(.Range("A1:C1"))
                    .Cells("A1").FillColor = System.Drawing.Color.LightSalmon
                    .Cells("A1").Font.Bold = True
                    .Cells("A1").Font.UnderlineType = DevExpress.Spreadsheet.UnderlineType.Single
                    ' The heading text comes from the class's DescripcionHorariaCortaIngles.
                    .Cells("A1").SetValue("Class " + c.DescripcionHorariaCortaIngles)
                End With
            Next

            Dim DocumentoBin As Byte()
            Dim ms As New System.IO.MemoryStream()
            ' Saves the styled workbook as xlsx into memory; ToArray copies the whole stream
            ' content whatever the current position.
            ssWorkbook.SaveDocument(ms, DevExpress.Spreadsheet.DocumentFormat.Xlsx)
            DocumentoBin = ms.ToArray

            ' The en-GB culture fixes the long date pattern and month names used in the subject
            ' and body, whatever the machine's own culture.
            Dim CI = New System.Globalization.CultureInfo("en-GB")

            Dim Asunto As String = "English Skills Online Clases " + Me.Nombre + " for " + Today.ToString(CI.DateTimeFormat.LongDatePattern, CI)
            Dim Cuerpo As String = "Hello " + Me.Nombre + ", I enclose a list of the students for " + Today.ToString(CI.DateTimeFormat.LongDatePattern, CI)

            ' First throws InvalidOperationException when no cuentascorreo has Codigo "INFO". It
            ' throws the same way on the next line when no enumeraciones row has the code. Either
            ' failure stops the method before any email is recorded.
            Dim CorreoInfo As cuentascorreo = (From c In bd.cuentascorreo Where c.Codigo = "INFO").First
            ' The recipient address is the ValorAlfabeticoLargo of the enumeraciones row with that
            ' Codigo.
            Dim Destinatario As String = (From X In bd.enumeraciones Where X.Codigo = "VAR.EMAILADVTOCLON").First.ValorAlfabeticoLargo

            ' Hands the subject, body, INFO account, the teacher's email1, the configured
            ' recipient, the attachment name and the workbook bytes to
            ' correos.GeneraRegistroCorreo. The attachment name carries today's date in yyyyMMdd
            ' form.
            Call correos.GeneraRegistroCorreo(bd, Asunto, Cuerpo, CorreoInfo, email1, Destinatario, "", "Online Clases_" + Today.ToString("yyyyMMdd") + ".xlsx", DocumentoBin, Nothing, 0, "", Nothing)

        End If
    End Sub

#End Region

End Class
