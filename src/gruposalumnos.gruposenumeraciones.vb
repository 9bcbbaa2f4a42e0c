' Defines two Entity Framework entity classes for the calnoriaModel model: gruposalumnos, a group
' record with contact, school, flight and date columns, and gruposenumeraciones, a named set that
' owns a collection of enumeraciones. Each scalar property keeps its value in a private backing
' field. Each setter runs the same steps in order: a Changing hook, ReportPropertyChanging,
' SetValidValue, ReportPropertyChanged, then a Changed hook, so the change tracker and listeners
' see every edit. Navigation properties hold no field of their own and read and write related
' collections through the RelationshipManager under fixed relationship and role names. The two
' read-only lists at the end of gruposalumnos split its alumnosdegrupos collection by the
' EsMonitor flag.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Serializable, EdmEntityType and DataContract(IsReference:=True) together let the entity be
''' mapped to the calnoriaModel entity "gruposalumnos" and be serialized with object identity kept,
''' so the cycles that related entities can form through the navigation collections below are
''' written once as references, not repeated.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="calnoriaModel", Name:="gruposalumnos")>
<DataContractAttribute(IsReference:=True)>
Public Class gruposalumnos
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new gruposalumnos object.
    ''' </summary>
    ''' <param name="idGrupo">Initial value of the idGrupo property.</param>
    ''' <param name="importeActividad">Initial value of the ImporteActividad property.</param>
    Public Shared Function Creategruposalumnos(ByVal idGrupo As Integer, ByVal importeActividad As Double) As gruposalumnos
        ' Builds a detached instance and sets only the two columns the model marks non-nullable;
        ' every other property keeps its default until assigned. For example,
        ' Creategruposalumnos(5, 120.0) gives idGrupo = 5 and ImporteActividad = 120.0, with every
        ' String and Nullable(Of Date) property still Nothing.
        Dim gruposalumnos As New gruposalumnos()
        ' Assigning through the property, not the field, runs the full setter, so the hooks and
        ' change notifications fire even while the object is being built.
        gruposalumnos.idGrupo = idGrupo
        gruposalumnos.ImporteActividad = importeActividad
        Return gruposalumnos
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' There are no comments for Property idGrupo in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property idGrupo() As Integer
        Get
            Return _idGrupo
        End Get
        Set(ByVal value As Integer)
            ' Only the key setters compare before acting. Assigning the current key again is a
            ' no-op, which avoids reporting a key change that the change tracker rejects on an
            ' attached entity. A real change on an attached entity still goes through
            ' ReportPropertyChanging and fails there.
            If _idGrupo <> value Then
                ' The Changing hook gets the new value while the field still holds the old one. A
                ' partial method with no implementation has its call removed, so these hook calls
                ' cost nothing unless a partial body is written.
                OnidGrupoChanging(value)
                ReportPropertyChanging("idGrupo")
                ' For an Integer, SetValidValue hands the value back unchanged; the field is
                ' written only between the two Report calls, so listeners see the old value on
                ' Changing and the new one on Changed.
                _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
                ReportPropertyChanged("idGrupo")
                OnidGrupoChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds the entity key. It starts at 0 on a new object until the factory or the setter assigns
    ''' it.
    ''' </summary>
    Private _idGrupo As Integer
    Partial Private Sub OnidGrupoChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidGrupoChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property Descripcion in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ' Unlike the key setters, the other setters have no equality check, so assigning the
            ' same value again still runs both hooks and both notifications.
            OnDescripcionChanging(value)
            ReportPropertyChanging("Descripcion")
            ' The True argument marks the column as nullable, so Nothing is stored as given; none
            ' of the String setters of this class trims, checks length or validates format.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
            OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property FechaCreacion in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FechaCreacion() As System.Nullable(Of Date)
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable(Of Date) lets the date be absent; Nothing passes straight through
            ' SetValidValue and is stored as no value.
            OnFechaCreacionChanging(value)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
            OnFechaCreacionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for FechaCreacion; nothing in this class fills it automatically, so it stays
    ''' Nothing unless a caller sets it.
    ''' </summary>
    Private _FechaCreacion As System.Nullable(Of Date)
    Partial Private Sub OnFechaCreacionChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaCreacionChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property ImporteActividad in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property ImporteActividad() As Double
        Get
            Return _ImporteActividad
        End Get
        Set(ByVal value As Double)
            ' ImporteActividad is the only non-key scalar the model marks non-nullable in this
            ' class, which is why the factory requires it.
            OnImporteActividadChanging(value)
            ReportPropertyChanging("ImporteActividad")
            ' For a Double, SetValidValue returns the value unchanged, so nothing in this setter
            ' limits the range; a negative or zero amount is stored as given.
            _ImporteActividad = StructuralObject.SetValidValue(value, "ImporteActividad")
            ReportPropertyChanged("ImporteActividad")
            OnImporteActividadChanged()
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0.0 until set, so an object built with New, not the factory, reports a zero
    ''' amount.
    ''' </summary>
    Private _ImporteActividad As Double
    Partial Private Sub OnImporteActividadChanging(ByVal value As Double)
    End Sub
    Partial Private Sub OnImporteActividadChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property FechaInicio in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FechaInicio() As System.Nullable(Of Date)
        Get
            Return _FechaInicio
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' No check here ties FechaInicio to FechaFin: either may be Nothing, and nothing keeps
            ' the start before the end.
            OnFechaInicioChanging(value)
            ReportPropertyChanging("FechaInicio")
            _FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            ReportPropertyChanged("FechaInicio")
            OnFechaInicioChanged()
        End Set
    End Property
    Private _FechaInicio As System.Nullable(Of Date)
    Partial Private Sub OnFechaInicioChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaInicioChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property FechaFin in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FechaFin() As System.Nullable(Of Date)
        Get
            Return _FechaFin
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            OnFechaFinChanging(value)
            ReportPropertyChanging("FechaFin")
            ' Stored independently of FechaInicio; any ordering between the two dates must be
            ' enforced by the caller.
            _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
            OnFechaFinChanged()
        End Set
    End Property
    Private _FechaFin As System.Nullable(Of Date)
    Partial Private Sub OnFechaFinChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaFinChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property NombreEscuela in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NombreEscuela() As String
        Get
            Return _NombreEscuela
        End Get
        Set(ByVal value As String)
            OnNombreEscuelaChanging(value)
            ReportPropertyChanging("NombreEscuela")
            ' The same nullable String pattern as Descripcion, so an empty string and Nothing are
            ' both accepted and kept distinct.
            _NombreEscuela = StructuralObject.SetValidValue(value, True, "NombreEscuela")
            ReportPropertyChanged("NombreEscuela")
            OnNombreEscuelaChanged()
        End Set
    End Property
    Private _NombreEscuela As String
    Partial Private Sub OnNombreEscuelaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNombreEscuelaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property Direccion in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Direccion() As String
        Get
            Return _Direccion
        End Get
        Set(ByVal value As String)
            OnDireccionChanging(value)
            ReportPropertyChanging("Direccion")
            _Direccion = StructuralObject.SetValidValue(value, True, "Direccion")
            ReportPropertyChanged("Direccion")
            OnDireccionChanged()
        End Set
    End Property
    Private _Direccion As String
    Partial Private Sub OnDireccionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDireccionChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property CodigoPostal in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(ByVal value As String)
            OnCodigoPostalChanging(value)
            ReportPropertyChanging("CodigoPostal")
            ' Stored as free text; the setter applies no format or length rule, so whatever the
            ' caller passes reaches the change tracker as is.
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
            OnCodigoPostalChanged()
        End Set
    End Property
    Private _CodigoPostal As String
    Partial Private Sub OnCodigoPostalChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodigoPostalChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property ProvinciaPais in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ProvinciaPais() As String
        Get
            Return _ProvinciaPais
        End Get
        Set(ByVal value As String)
            OnProvinciaPaisChanging(value)
            ReportPropertyChanging("ProvinciaPais")
            _ProvinciaPais = StructuralObject.SetValidValue(value, True, "ProvinciaPais")
            ReportPropertyChanged("ProvinciaPais")
            OnProvinciaPaisChanged()
        End Set
    End Property
    Private _ProvinciaPais As String
    Partial Private Sub OnProvinciaPaisChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnProvinciaPaisChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property Municipio in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Municipio() As String
        Get
            Return _Municipio
        End Get
        Set(ByVal value As String)
            OnMunicipioChanging(value)
            ReportPropertyChanging("Municipio")
            _Municipio = StructuralObject.SetValidValue(value, True, "Municipio")
            ReportPropertyChanged("Municipio")
            OnMunicipioChanged()
        End Set
    End Property
    Private _Municipio As String
    Partial Private Sub OnMunicipioChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnMunicipioChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property Tlf1 in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Tlf1() As String
        Get
            Return _Tlf1
        End Get
        Set(ByVal value As String)
            OnTlf1Changing(value)
            ReportPropertyChanging("Tlf1")
            ' Tlf1 and Tlf2 are independent nullable strings; setting one never touches the other.
            _Tlf1 = StructuralObject.SetValidValue(value, True, "Tlf1")
            ReportPropertyChanged("Tlf1")
            OnTlf1Changed()
        End Set
    End Property
    Private _Tlf1 As String
    Partial Private Sub OnTlf1Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnTlf1Changed()
    End Sub

    ''' <summary>
    ''' There are no comments for Property Tlf2 in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Tlf2() As String
        Get
            Return _Tlf2
        End Get
        Set(ByVal value As String)
            OnTlf2Changing(value)
            ReportPropertyChanging("Tlf2")
            _Tlf2 = StructuralObject.SetValidValue(value, True, "Tlf2")
            ReportPropertyChanged("Tlf2")
            OnTlf2Changed()
        End Set
    End Property
    Private _Tlf2 As String
    Partial Private Sub OnTlf2Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnTlf2Changed()
    End Sub

    ''' <summary>
    ''' There are no comments for Property email in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property email() As String
        Get
            Return _email
        End Get
        Set(ByVal value As String)
            OnemailChanging(value)
            ReportPropertyChanging("email")
            ' The value is kept verbatim; this setter does not check that it has any particular
            ' format.
            _email = StructuralObject.SetValidValue(value, True, "email")
            ReportPropertyChanged("email")
            OnemailChanged()
        End Set
    End Property
    Private _email As String
    Partial Private Sub OnemailChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnemailChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property PersonaContacto in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property PersonaContacto() As String
        Get
            Return _PersonaContacto
        End Get
        Set(ByVal value As String)
            OnPersonaContactoChanging(value)
            ReportPropertyChanging("PersonaContacto")
            _PersonaContacto = StructuralObject.SetValidValue(value, True, "PersonaContacto")
            ReportPropertyChanged("PersonaContacto")
            OnPersonaContactoChanged()
        End Set
    End Property
    Private _PersonaContacto As String
    Partial Private Sub OnPersonaContactoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnPersonaContactoChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property NumeroVueloIda in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NumeroVueloIda() As String
        Get
            Return _NumeroVueloIda
        End Get
        Set(ByVal value As String)
            OnNumeroVueloIdaChanging(value)
            ReportPropertyChanging("NumeroVueloIda")
            ' The outbound and return flight fields are set separately; nothing in the class
            ' requires both legs to be filled together.
            _NumeroVueloIda = StructuralObject.SetValidValue(value, True, "NumeroVueloIda")
            ReportPropertyChanged("NumeroVueloIda")
            OnNumeroVueloIdaChanged()
        End Set
    End Property
    Private _NumeroVueloIda As String
    Partial Private Sub OnNumeroVueloIdaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNumeroVueloIdaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property NumeroVueloVuelta in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NumeroVueloVuelta() As String
        Get
            Return _NumeroVueloVuelta
        End Get
        Set(ByVal value As String)
            OnNumeroVueloVueltaChanging(value)
            ReportPropertyChanging("NumeroVueloVuelta")
            _NumeroVueloVuelta = StructuralObject.SetValidValue(value, True, "NumeroVueloVuelta")
            ReportPropertyChanged("NumeroVueloVuelta")
            OnNumeroVueloVueltaChanged()
        End Set
    End Property
    Private _NumeroVueloVuelta As String
    Partial Private Sub OnNumeroVueloVueltaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNumeroVueloVueltaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property HoraSalidaIda in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property HoraSalidaIda() As System.Nullable(Of Date)
        Get
            Return _HoraSalidaIda
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            OnHoraSalidaIdaChanging(value)
            ReportPropertyChanging("HoraSalidaIda")
            ' The full Date value is stored, date and time together; no rule here relates a
            ' departure to its arrival or the outbound leg to the return leg.
            _HoraSalidaIda = StructuralObject.SetValidValue(value, "HoraSalidaIda")
            ReportPropertyChanged("HoraSalidaIda")
            OnHoraSalidaIdaChanged()
        End Set
    End Property
    Private _HoraSalidaIda As System.Nullable(Of Date)
    Partial Private Sub OnHoraSalidaIdaChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnHoraSalidaIdaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property HoraLlegadaIda in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property HoraLlegadaIda() As System.Nullable(Of Date)
        Get
            Return _HoraLlegadaIda
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            OnHoraLlegadaIdaChanging(value)
            ReportPropertyChanging("HoraLlegadaIda")
            _HoraLlegadaIda = StructuralObject.SetValidValue(value, "HoraLlegadaIda")
            ReportPropertyChanged("HoraLlegadaIda")
            OnHoraLlegadaIdaChanged()
        End Set
    End Property
    Private _HoraLlegadaIda As System.Nullable(Of Date)
    Partial Private Sub OnHoraLlegadaIdaChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnHoraLlegadaIdaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property HoraSalidaVuelta in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property HoraSalidaVuelta() As System.Nullable(Of Date)
        Get
            Return _HoraSalidaVuelta
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            OnHoraSalidaVueltaChanging(value)
            ReportPropertyChanging("HoraSalidaVuelta")
            _HoraSalidaVuelta = StructuralObject.SetValidValue(value, "HoraSalidaVuelta")
            ReportPropertyChanged("HoraSalidaVuelta")
            OnHoraSalidaVueltaChanged()
        End Set
    End Property
    Private _HoraSalidaVuelta As System.Nullable(Of Date)
    Partial Private Sub OnHoraSalidaVueltaChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnHoraSalidaVueltaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property HoraLlegadaVuelta in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property HoraLlegadaVuelta() As System.Nullable(Of Date)
        Get
            Return _HoraLlegadaVuelta
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            OnHoraLlegadaVueltaChanging(value)
            ReportPropertyChanging("HoraLlegadaVuelta")
            ' Like the other time fields, Nothing clears the value and raises the same
            ' notifications as a real change.
            _HoraLlegadaVuelta = StructuralObject.SetValidValue(value, "HoraLlegadaVuelta")
            ReportPropertyChanged("HoraLlegadaVuelta")
            OnHoraLlegadaVueltaChanged()
        End Set
    End Property
    Private _HoraLlegadaVuelta As System.Nullable(Of Date)
    Partial Private Sub OnHoraLlegadaVueltaChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnHoraLlegadaVueltaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property AeropuertoIdaSalida in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property AeropuertoIdaSalida() As String
        Get
            Return _AeropuertoIdaSalida
        End Get
        Set(ByVal value As String)
            OnAeropuertoIdaSalidaChanging(value)
            ReportPropertyChanging("AeropuertoIdaSalida")
            ' The four airport properties are independent strings with the same nullable handling;
            ' no pairing between departure and arrival is enforced.
            _AeropuertoIdaSalida = StructuralObject.SetValidValue(value, True, "AeropuertoIdaSalida")
            ReportPropertyChanged("AeropuertoIdaSalida")
            OnAeropuertoIdaSalidaChanged()
        End Set
    End Property
    Private _AeropuertoIdaSalida As String
    Partial Private Sub OnAeropuertoIdaSalidaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnAeropuertoIdaSalidaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property AeropuertoIdaLlegada in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property AeropuertoIdaLlegada() As String
        Get
            Return _AeropuertoIdaLlegada
        End Get
        Set(ByVal value As String)
            OnAeropuertoIdaLlegadaChanging(value)
            ReportPropertyChanging("AeropuertoIdaLlegada")
            _AeropuertoIdaLlegada = StructuralObject.SetValidValue(value, True, "AeropuertoIdaLlegada")
            ReportPropertyChanged("AeropuertoIdaLlegada")
            OnAeropuertoIdaLlegadaChanged()
        End Set
    End Property
    Private _AeropuertoIdaLlegada As String
    Partial Private Sub OnAeropuertoIdaLlegadaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnAeropuertoIdaLlegadaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property AeropuertoVueltaSalida in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property AeropuertoVueltaSalida() As String
        Get
            Return _AeropuertoVueltaSalida
        End Get
        Set(ByVal value As String)
            OnAeropuertoVueltaSalidaChanging(value)
            ReportPropertyChanging("AeropuertoVueltaSalida")
            _AeropuertoVueltaSalida = StructuralObject.SetValidValue(value, True, "AeropuertoVueltaSalida")
            ReportPropertyChanged("AeropuertoVueltaSalida")
            OnAeropuertoVueltaSalidaChanged()
        End Set
    End Property
    Private _AeropuertoVueltaSalida As String
    Partial Private Sub OnAeropuertoVueltaSalidaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnAeropuertoVueltaSalidaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property AeropuertoVueltaLlegada in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property AeropuertoVueltaLlegada() As String
        Get
            Return _AeropuertoVueltaLlegada
        End Get
        Set(ByVal value As String)
            OnAeropuertoVueltaLlegadaChanging(value)
            ReportPropertyChanging("AeropuertoVueltaLlegada")
            _AeropuertoVueltaLlegada = StructuralObject.SetValidValue(value, True, "AeropuertoVueltaLlegada")
            ReportPropertyChanged("AeropuertoVueltaLlegada")
            OnAeropuertoVueltaLlegadaChanged()
        End Set
    End Property
    Private _AeropuertoVueltaLlegada As String
    Partial Private Sub OnAeropuertoVueltaLlegadaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnAeropuertoVueltaLlegadaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property CiaVueloIda in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property CiaVueloIda() As String
        Get
            Return _CiaVueloIda
        End Get
        Set(ByVal value As String)
            OnCiaVueloIdaChanging(value)
            ReportPropertyChanging("CiaVueloIda")
            ' Nullable string stored verbatim; CiaVueloIda and CiaVueloVuelta are unrelated as far
            ' as this class is concerned.
            _CiaVueloIda = StructuralObject.SetValidValue(value, True, "CiaVueloIda")
            ReportPropertyChanged("CiaVueloIda")
            OnCiaVueloIdaChanged()
        End Set
    End Property
    Private _CiaVueloIda As String
    Partial Private Sub OnCiaVueloIdaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCiaVueloIdaChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property CiaVueloVuelta in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property CiaVueloVuelta() As String
        Get
            Return _CiaVueloVuelta
        End Get
        Set(ByVal value As String)
            OnCiaVueloVueltaChanging(value)
            ReportPropertyChanging("CiaVueloVuelta")
            _CiaVueloVuelta = StructuralObject.SetValidValue(value, True, "CiaVueloVuelta")
            ReportPropertyChanged("CiaVueloVuelta")
            OnCiaVueloVueltaChanged()
        End Set
    End Property
    Private _CiaVueloVuelta As String
    Partial Private Sub OnCiaVueloVueltaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCiaVueloVueltaChanged()
    End Sub

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "agendagruposalumnos_gruposalumnos", "agendagruposalumnos")>
    Public Property agendagruposalumnos() As EntityCollection(Of agendagruposalumnos)
        Get
            ' The relationship and role names are resolved by string at run time against the
            ' calnoriaModel model. A name that does not match the model fails on first access, not
            ' at build time. XmlIgnore and SoapIgnore keep the related collections out of XML and
            ' SOAP output. Only DataContract serialization, through DataMember, carries them.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of agendagruposalumnos)("calnoriaModel.agendagruposalumnos_gruposalumnos", "agendagruposalumnos")
        End Get
        Set(value As EntityCollection(Of agendagruposalumnos))
            ' A Nothing value is ignored, so assigning Nothing never clears or detaches the
            ' existing related collection. A non-null value is handed to
            ' InitializeRelatedCollection, which is how DataMember deserialization supplies the
            ' collection when reading.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of agendagruposalumnos)("calnoriaModel.agendagruposalumnos_gruposalumnos", "agendagruposalumnos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosdegrupos_gruposalumnos", "alumnosdegrupos")>
    Public Property alumnosdegrupos() As EntityCollection(Of alumnosdegrupos)
        Get
            ' Returns the collection the RelationshipManager keeps for this entity and role, so
            ' Add and Remove on the result change the relationship itself, not a copy. Reading it
            ' does not call Load, so only related rows already in memory or brought in by the
            ' context appear.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosdegrupos)("calnoriaModel.alumnosdegrupos_gruposalumnos", "alumnosdegrupos")
        End Get
        Set(value As EntityCollection(Of alumnosdegrupos))
            If (Not value Is Nothing) Then
                ' Same guard as the other navigation setters: only a non-null collection is passed
                ' on, under the same relationship and role strings the getter uses.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosdegrupos)("calnoriaModel.alumnosdegrupos_gruposalumnos", "alumnosdegrupos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentacioninternaviajes_gruposalumnos", "documentacioninternaviajes")>
    Public Property documentacioninternaviajes() As EntityCollection(Of documentacioninternaviajes)
        Get
            ' The relationship string carries the "calnoriaModel." namespace prefix, while the
            ' attribute above lists the namespace and name separately; both must name the same
            ' model relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentacioninternaviajes)("calnoriaModel.documentacioninternaviajes_gruposalumnos", "documentacioninternaviajes")
        End Get
        Set(value As EntityCollection(Of documentacioninternaviajes))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentacioninternaviajes)("calnoriaModel.documentacioninternaviajes_gruposalumnos", "documentacioninternaviajes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentosgruposalumnos_gruposalumnos", "documentosgruposalumnos")>
    Public Property documentosgruposalumnos() As EntityCollection(Of documentosgruposalumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentosgruposalumnos)("calnoriaModel.documentosgruposalumnos_gruposalumnos", "documentosgruposalumnos")
        End Get
        Set(value As EntityCollection(Of documentosgruposalumnos))
            If (Not value Is Nothing) Then
                ' The role name passed here must match the getter's, otherwise the setter would
                ' initialize a different end from the one the getter reads.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentosgruposalumnos)("calnoriaModel.documentosgruposalumnos_gruposalumnos", "documentosgruposalumnos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentosporalumno_gruposalumnos", "documentosporalumno")>
    Public Property documentosporalumno() As EntityCollection(Of documentosporalumno)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentosporalumno)("calnoriaModel.documentosporalumno_gruposalumnos", "documentosporalumno")
        End Get
        Set(value As EntityCollection(Of documentosporalumno))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentosporalumno)("calnoriaModel.documentosporalumno_gruposalumnos", "documentosporalumno", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "informaciongeneralviajes_gruposalumnos", "informaciongeneralviajes")>
    Public Property informaciongeneralviajes() As EntityCollection(Of informaciongeneralviajes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of informaciongeneralviajes)("calnoriaModel.informaciongeneralviajes_gruposalumnos", "informaciongeneralviajes")
        End Get
        Set(value As EntityCollection(Of informaciongeneralviajes))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of informaciongeneralviajes)("calnoriaModel.informaciongeneralviajes_gruposalumnos", "informaciongeneralviajes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "lugaresdeinteres_gruposalumnos", "lugaresdeinteresgrupos")>
    Public Property lugaresdeinteresgrupos() As EntityCollection(Of lugaresdeinteresgrupos)
        Get
            ' Here the relationship name, "lugaresdeinteres_gruposalumnos", differs from the role
            ' and property name, "lugaresdeinteresgrupos"; both strings are used exactly as they
            ' stand and must match the model.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of lugaresdeinteresgrupos)("calnoriaModel.lugaresdeinteres_gruposalumnos", "lugaresdeinteresgrupos")
        End Get
        Set(value As EntityCollection(Of lugaresdeinteresgrupos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of lugaresdeinteresgrupos)("calnoriaModel.lugaresdeinteres_gruposalumnos", "lugaresdeinteresgrupos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "mensajesagrupos_gruposalumnos", "mensajesagrupos")>
    Public Property mensajesagrupos() As EntityCollection(Of mensajesagrupos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of mensajesagrupos)("calnoriaModel.mensajesagrupos_gruposalumnos", "mensajesagrupos")
        End Get
        Set(value As EntityCollection(Of mensajesagrupos))
            If (Not value Is Nothing) Then
                ' Like every navigation setter here, the property has no backing field; all state
                ' lives in the RelationshipManager.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of mensajesagrupos)("calnoriaModel.mensajesagrupos_gruposalumnos", "mensajesagrupos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "programaciondiaria_ce_gruposalumnos", "programaciondiaria_ce")>
    Public Property programaciondiaria_ce() As EntityCollection(Of programaciondiaria_ce)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of programaciondiaria_ce)("calnoriaModel.programaciondiaria_ce_gruposalumnos", "programaciondiaria_ce")
        End Get
        Set(value As EntityCollection(Of programaciondiaria_ce))
            If (Not value Is Nothing) Then
                ' Type argument, relationship name and role name must agree with the getter and
                ' the attribute above, or the end cannot be resolved.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of programaciondiaria_ce)("calnoriaModel.programaciondiaria_ce_gruposalumnos", "programaciondiaria_ce", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "programacionpedagogica_ce_gruposalumnos", "programacionpedagogica_ce")>
    Public Property programacionpedagogica_ce() As EntityCollection(Of programacionpedagogica_ce)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of programacionpedagogica_ce)("calnoriaModel.programacionpedagogica_ce_gruposalumnos", "programacionpedagogica_ce")
        End Get
        Set(value As EntityCollection(Of programacionpedagogica_ce))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of programacionpedagogica_ce)("calnoriaModel.programacionpedagogica_ce_gruposalumnos", "programacionpedagogica_ce", value)
            End If
        End Set
    End Property

#End Region

#Region "+Propiedades modificadas para el proyecto"

    ''' <summary>
    '''     Devuelve la relacion de monitores asociados al grupo 
    ''' </summary>
    Public ReadOnly Property Monitores() As List(Of alumnosdegrupos)
        Get
            ' Filters the alumnosdegrupos collection to entries whose EsMonitor is true and copies
            ' them into a new List, so adding to or removing from the returned list does not
            ' change the relationship. It sees only the entries currently in the collection and
            ' builds a fresh list on every read.
            Return alumnosdegrupos.Where(Function(x) x.EsMonitor).ToList
        End Get
    End Property

    ''' <summary>
    '''     Devuelve el listado de alumnos asociados al grupo 
    ''' </summary>
    Public ReadOnly Property AlumnosDelViaje() As List(Of alumnosdegrupos)
        Get
            ' Uses the negated predicate of Monitores over the same collection, so with a Boolean
            ' EsMonitor each entry lands in exactly one of the two lists. For example, four
            ' related entries with two flagged give two here and two in Monitores. On an empty
            ' collection both lists are empty.
            Return alumnosdegrupos.Where(Function(x) Not x.EsMonitor).ToList
        End Get
    End Property

#End Region

End Class


''' <summary>
''' Same mapping and serialization attributes as gruposalumnos, bound to the calnoriaModel entity
''' "gruposenumeraciones".
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="calnoriaModel", Name:="gruposenumeraciones")>
<DataContractAttribute(IsReference:=True)>
Public Class gruposenumeraciones
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new gruposenumeraciones object.
    ''' </summary>
    ''' <param name="idGrupoEnumeracion">Initial value of the idGrupoEnumeracion property.</param>
    ''' <param name="grupo">Initial value of the Grupo property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    Public Shared Function Creategruposenumeraciones(ByVal idGrupoEnumeracion As Integer, ByVal grupo As String, ByVal descripcion As String) As gruposenumeraciones
        ' All three arguments map to columns the model marks non-nullable, so the factory sets
        ' every required value; Oculto is left Nothing.
        Dim gruposenumeraciones As New gruposenumeraciones()
        gruposenumeraciones.idGrupoEnumeracion = idGrupoEnumeracion
        ' Grupo's setter passes False to SetValidValue, so calling the factory with grupo =
        ' Nothing throws a ConstraintException here, before Descripcion is set, and no object is
        ' returned.
        gruposenumeraciones.Grupo = grupo
        gruposenumeraciones.Descripcion = descripcion
        Return gruposenumeraciones
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' There are no comments for Property idGrupoEnumeracion in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property idGrupoEnumeracion() As Integer
        Get
            Return _idGrupoEnumeracion
        End Get
        Set(ByVal value As Integer)
            ' Same key guard as idGrupo: assigning the current value does nothing, and a real
            ' change goes through the full notification sequence.
            If _idGrupoEnumeracion <> value Then
                OnidGrupoEnumeracionChanging(value)
                ReportPropertyChanging("idGrupoEnumeracion")
                _idGrupoEnumeracion = StructuralObject.SetValidValue(value, "idGrupoEnumeracion")
                ReportPropertyChanged("idGrupoEnumeracion")
                OnidGrupoEnumeracionChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Entity key backing field; it is 0 until assigned.
    ''' </summary>
    Private _idGrupoEnumeracion As Integer
    Partial Private Sub OnidGrupoEnumeracionChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidGrupoEnumeracionChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property Grupo in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property Grupo() As String
        Get
            Return _Grupo
        End Get
        Set(ByVal value As String)
            OnGrupoChanging(value)
            ReportPropertyChanging("Grupo")
            ' False marks the column as required, so SetValidValue throws a ConstraintException
            ' for Nothing and the field keeps its previous value. ReportPropertyChanging has
            ' already run by then, so listeners may have seen a Changing notice with no matching
            ' Changed.
            _Grupo = StructuralObject.SetValidValue(value, False, "Grupo")
            ReportPropertyChanged("Grupo")
            OnGrupoChanged()
        End Set
    End Property
    Private _Grupo As String
    Partial Private Sub OnGrupoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnGrupoChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property Descripcion in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            OnDescripcionChanging(value)
            ReportPropertyChanging("Descripcion")
            ' Same required-string rule as Grupo: Nothing throws, while an empty string is
            ' accepted.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
            OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

    ''' <summary>
    ''' There are no comments for Property Oculto in the schema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Oculto() As System.Nullable(Of Boolean)
        Get
            Return _Oculto
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Nullable(Of Boolean) gives three states, True, False and Nothing, and code reading
            ' Oculto must handle the Nothing case, since it is the default on a new object.
            OnOcultoChanging(value)
            ReportPropertyChanging("Oculto")
            _Oculto = StructuralObject.SetValidValue(value, "Oculto")
            ReportPropertyChanged("Oculto")
            OnOcultoChanged()
        End Set
    End Property
    Private _Oculto As System.Nullable(Of Boolean)
    Partial Private Sub OnOcultoChanging(ByVal value As System.Nullable(Of Boolean))
    End Sub
    Partial Private Sub OnOcultoChanged()
    End Sub

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "enumeraciones_gruposenumerciones", "enumeraciones")>
    Public Property enumeraciones() As EntityCollection(Of enumeraciones)
        Get
            ' The relationship name is used character for character as written,
            ' "enumeraciones_gruposenumerciones", and resolves only if it matches the name in the
            ' calnoriaModel model.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of enumeraciones)("calnoriaModel.enumeraciones_gruposenumerciones", "enumeraciones")
        End Get
        Set(value As EntityCollection(Of enumeraciones))
            ' Nothing is ignored here too, so the enumeraciones collection cannot be cleared by
            ' assigning Nothing; remove the items from the returned collection instead.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of enumeraciones)("calnoriaModel.enumeraciones_gruposenumerciones", "enumeraciones", value)
            End If
        End Set
    End Property

#End Region

End Class
