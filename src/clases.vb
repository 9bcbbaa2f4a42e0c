' Maps one row of the clases table to an Entity Framework object and adds read-only display values
' built from that row and its related rows. Scalar columns are plain properties whose setters
' report each change to the change tracker. Navigation properties reach related rows through the
' relationship manager, using relationship and role names from calnoriaModel. The display
' properties at the end read those columns and navigations: most of the ones tied to a single
' related row (teacher, text book, first reading book, Trinity level, previous class) test the
' matching id column before following the navigation. Several feed each other: the short timetable
' texts rewrite DescripcionHoraria, DescripcionDetallada uses Profesor, and the previous and next
' class texts use DescripcionDetallada of the linked classes. RellenaPropiedadesSL reads every
' read-only property of each object in a list in one pass, and ObtieneListaAlumnosActuales turns
' the active student links into a plain text list.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

''' <summary>
''' Entity Framework entity for the clases type in calnoriaModel, with change tracking through
''' ReportPropertyChanging and ReportPropertyChanged. Most read-only properties at the end cache
''' their result in a private field on first read and never recompute it for the life of the object.
''' Later edits to the schedule, teacher, books or students do not show in them. Nothing (for
''' strings) or no value (for nullables) marks a cache as not yet computed. The absence counts and
''' DescripcionHorariaCortaYTrinityIngles are recomputed on every read.
''' </summary>
<Serializable(), _
EdmEntityType(NamespaceName:="calnoriaModel", Name:="clases"), _
DataContract(IsReference:=True)> _
Public Class clases
    Inherits EntityObject
#Region "Factory Method"
    ''' <summary>
    ''' Create a new clases object.
    ''' </summary>
    ''' <param name="idClase">Initial value of the idClase property.</param>
    ''' <param name="revisada">Initial value of the Revisada property.</param>
    ''' <param name="annosConMismoLibro">Initial value of the AnnosConMismoLibro property.</param>
    ''' <param name="fechaInicioClase">Initial value of the FechaInicioClase property.</param>
    ''' <param name="tipoNota">Initial value of the TipoNota property.</param>
    Public Shared Function Createclases(ByVal idClase As Integer, ByVal revisada As Boolean, ByVal annosConMismoLibro As Integer, ByVal fechaInicioClase As Date, ByVal tipoNota As Integer) As clases
        ' Takes only the columns the model declares non-nullable; every nullable column keeps
        ' Nothing until a caller sets it. The values go through the property setters rather than
        ' the backing fields, so each one passes through SetValidValue and is reported to the
        ' change tracker like any later edit.
        Dim clases As New clases()
        clases.idClase = idClase
        clases.Revisada = revisada
        clases.AnnosConMismoLibro = annosConMismoLibro
        clases.FechaInicioClase = fechaInicioClase
        clases.TipoNota = tipoNota
        Return clases
    End Function
#End Region
#Region "Primitive Properties"
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()> _
    Public Property idClase() As Integer
        Get
            Return _idClase
        End Get
        Set(ByVal value As Integer)
            ' Of all the scalar setters in this class, only the key setter compares first.
            ' Assigning the value it already holds, such as 0 on a freshly built object, neither
            ' reports a change nor calls SetValidValue, so Createclases(0, ...) leaves the key
            ' untouched while any other key is written and reported.
            If (_idClase <> value) Then
                ' Changing is reported before the field is written and Changed after it, so the
                ' tracker sees the old value first and the new one second; every setter in this
                ' class keeps that same pairing around its assignment.
                ReportPropertyChanging("idClase")
                _idClase = StructuralObject.SetValidValue(value, "idClase")
                ReportPropertyChanged("idClase")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key; inside this class only the idClase setter writes it, and
    ''' Createclases reaches it through that setter too.
    ''' </summary>
    Private _idClase As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idCurso() As Nullable(Of Integer)
        Get
            Return _idCurso
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' The setters other than the key's have no equality check, so writing the value a
            ' property already holds still reports Changing and Changed; Nothing is accepted here
            ' because the column is declared nullable.
            ReportPropertyChanging("idCurso")
            _idCurso = StructuralObject.SetValidValue(value, "idCurso")
            ReportPropertyChanged("idCurso")
        End Set
    End Property
    Private _idCurso As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idCentroAcademico() As Nullable(Of Integer)
        Get
            Return _idCentroAcademico
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCentroAcademico")
            _idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property
    Private _idCentroAcademico As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idAula() As Nullable(Of Integer)
        Get
            Return _idAula
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idAula")
            _idAula = StructuralObject.SetValidValue(value, "idAula")
            ReportPropertyChanged("idAula")
        End Set
    End Property
    Private _idAula As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idProfesor() As Nullable(Of Integer)
        Get
            Return _idProfesor
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idProfesor")
            _idProfesor = StructuralObject.SetValidValue(value, "idProfesor")
            ReportPropertyChanged("idProfesor")
        End Set
    End Property
    Private _idProfesor As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            ' The True argument tells SetValidValue the string column is nullable, so Nothing is
            ' stored as is; with False it would throw for Nothing instead of storing it.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    ''' <summary>
    ''' Descripcion feeds DescripcionDetallada, DescripcionDetalladaCurso and, on the previous
    ''' class, LibroCursoAnterior. In the first two a Nothing value joins the concatenation as an
    ''' empty string; LibroCursoAnterior replaces a Nothing it receives with "" itself.
    ''' </summary>
    Private _Descripcion As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property HoraInicioLunes() As Nullable(Of TimeSpan)
        Get
            Return _HoraInicioLunes
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraInicioLunes")
            ' The timetable properties at the end treat a weekday as scheduled when its start time
            ' has a value and then read that day's end time through .Value, so every scheduled day
            ' needs its end time set as well; the same holds for Martes through Viernes.
            _HoraInicioLunes = StructuralObject.SetValidValue(value, "HoraInicioLunes")
            ReportPropertyChanged("HoraInicioLunes")
        End Set
    End Property
    Private _HoraInicioLunes As Nullable(Of TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property HoraFinLunes() As Nullable(Of TimeSpan)
        Get
            ' The timetable texts print only the Hours and Minutes parts of these spans, so
            ' seconds never appear there, while HorasSemanales subtracts the full spans and so
            ' keeps any seconds in its total.
            Return _HoraFinLunes
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraFinLunes")
            _HoraFinLunes = StructuralObject.SetValidValue(value, "HoraFinLunes")
            ReportPropertyChanged("HoraFinLunes")
        End Set
    End Property
    Private _HoraFinLunes As Nullable(Of TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property HoraInicioMartes() As Nullable(Of TimeSpan)
        Get
            Return _HoraInicioMartes
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraInicioMartes")
            _HoraInicioMartes = StructuralObject.SetValidValue(value, "HoraInicioMartes")
            ReportPropertyChanged("HoraInicioMartes")
        End Set
    End Property
    Private _HoraInicioMartes As Nullable(Of TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property HoraFinMartes() As Nullable(Of TimeSpan)
        Get
            Return _HoraFinMartes
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraFinMartes")
            _HoraFinMartes = StructuralObject.SetValidValue(value, "HoraFinMartes")
            ReportPropertyChanged("HoraFinMartes")
        End Set
    End Property
    Private _HoraFinMartes As Nullable(Of TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property HoraInicioMiercoles() As Nullable(Of TimeSpan)
        Get
            Return _HoraInicioMiercoles
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraInicioMiercoles")
            _HoraInicioMiercoles = StructuralObject.SetValidValue(value, "HoraInicioMiercoles")
            ReportPropertyChanged("HoraInicioMiercoles")
        End Set
    End Property
    Private _HoraInicioMiercoles As Nullable(Of TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property HoraFinMiercoles() As Nullable(Of TimeSpan)
        Get
            Return _HoraFinMiercoles
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraFinMiercoles")
            _HoraFinMiercoles = StructuralObject.SetValidValue(value, "HoraFinMiercoles")
            ReportPropertyChanged("HoraFinMiercoles")
        End Set
    End Property
    Private _HoraFinMiercoles As Nullable(Of TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property HoraInicioJueves() As Nullable(Of TimeSpan)
        Get
            Return _HoraInicioJueves
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraInicioJueves")
            _HoraInicioJueves = StructuralObject.SetValidValue(value, "HoraInicioJueves")
            ReportPropertyChanged("HoraInicioJueves")
        End Set
    End Property
    Private _HoraInicioJueves As Nullable(Of TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property HoraFinJueves() As Nullable(Of TimeSpan)
        Get
            Return _HoraFinJueves
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraFinJueves")
            _HoraFinJueves = StructuralObject.SetValidValue(value, "HoraFinJueves")
            ReportPropertyChanged("HoraFinJueves")
        End Set
    End Property
    Private _HoraFinJueves As Nullable(Of TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property HoraInicioViernes() As Nullable(Of TimeSpan)
        Get
            Return _HoraInicioViernes
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraInicioViernes")
            _HoraInicioViernes = StructuralObject.SetValidValue(value, "HoraInicioViernes")
            ReportPropertyChanged("HoraInicioViernes")
        End Set
    End Property
    Private _HoraInicioViernes As Nullable(Of TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property HoraFinViernes() As Nullable(Of TimeSpan)
        Get
            Return _HoraFinViernes
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraFinViernes")
            _HoraFinViernes = StructuralObject.SetValidValue(value, "HoraFinViernes")
            ReportPropertyChanged("HoraFinViernes")
        End Set
    End Property
    Private _HoraFinViernes As Nullable(Of TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idSerieFactura() As Nullable(Of Integer)
        Get
            Return _idSerieFactura
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idSerieFactura")
            _idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
            ReportPropertyChanged("idSerieFactura")
        End Set
    End Property
    Private _idSerieFactura As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property Grupo() As String
        Get
            Return _Grupo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Grupo")
            _Grupo = StructuralObject.SetValidValue(value, True, "Grupo")
            ReportPropertyChanged("Grupo")
        End Set
    End Property
    Private _Grupo As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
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
    Private _Observaciones As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idNivelTrinity() As Nullable(Of Integer)
        Get
            Return _idNivelTrinity
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idNivelTrinity")
            ' When this has a value, DescripcionHorariaCortaYTrinityIngles follows the
            ' nivelestrinity navigation and appends its Descripcion; when it is Nothing the level
            ' is left out and that navigation is not read.
            _idNivelTrinity = StructuralObject.SetValidValue(value, "idNivelTrinity")
            ReportPropertyChanged("idNivelTrinity")
        End Set
    End Property
    Private _idNivelTrinity As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idTemarioBase() As Nullable(Of Integer)
        Get
            Return _idTemarioBase
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTemarioBase")
            _idTemarioBase = StructuralObject.SetValidValue(value, "idTemarioBase")
            ReportPropertyChanged("idTemarioBase")
        End Set
    End Property
    Private _idTemarioBase As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idLibroTexto() As Nullable(Of Integer)
        Get
            Return _idLibroTexto
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idLibroTexto")
            ' LibroTextoAño tests this id, not the libros navigation, to decide whether a title
            ' exists, and then reads libros.Titulo, so the related book must be reachable whenever
            ' this id is set.
            _idLibroTexto = StructuralObject.SetValidValue(value, "idLibroTexto")
            ReportPropertyChanged("idLibroTexto")
        End Set
    End Property
    Private _idLibroTexto As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idClaseCursoAnterior() As Nullable(Of Integer)
        Get
            Return _idClaseCursoAnterior
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idClaseCursoAnterior")
            ' ClaseCursoAnterior and LibroCursoAnterior test this id and only then read clases2,
            ' the single end of the clases_clasesanterior relationship.
            _idClaseCursoAnterior = StructuralObject.SetValidValue(value, "idClaseCursoAnterior")
            ReportPropertyChanged("idClaseCursoAnterior")
        End Set
    End Property
    Private _idClaseCursoAnterior As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idLibroLectura1() As Nullable(Of Integer)
        Get
            Return _idLibroLectura1
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idLibroLectura1")
            ' LibroLectura1 tests this id before reading libros1. The second and third reading
            ' books have no display property in this class.
            _idLibroLectura1 = StructuralObject.SetValidValue(value, "idLibroLectura1")
            ReportPropertyChanged("idLibroLectura1")
        End Set
    End Property
    Private _idLibroLectura1 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idLibroLectura2() As Nullable(Of Integer)
        Get
            Return _idLibroLectura2
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idLibroLectura2")
            _idLibroLectura2 = StructuralObject.SetValidValue(value, "idLibroLectura2")
            ReportPropertyChanged("idLibroLectura2")
        End Set
    End Property
    Private _idLibroLectura2 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idLibroLectura3() As Nullable(Of Integer)
        Get
            Return _idLibroLectura3
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idLibroLectura3")
            _idLibroLectura3 = StructuralObject.SetValidValue(value, "idLibroLectura3")
            ReportPropertyChanged("idLibroLectura3")
        End Set
    End Property
    Private _idLibroLectura3 As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property FechaUltimaCopia() As Nullable(Of DateTime)
        Get
            Return _FechaUltimaCopia
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaUltimaCopia")
            _FechaUltimaCopia = StructuralObject.SetValidValue(value, "FechaUltimaCopia")
            ReportPropertyChanged("FechaUltimaCopia")
        End Set
    End Property
    Private _FechaUltimaCopia As Nullable(Of DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
    Public Property idClaseInicialCopiada() As Nullable(Of Integer)
        Get
            Return _idClaseInicialCopiada
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idClaseInicialCopiada")
            _idClaseInicialCopiada = StructuralObject.SetValidValue(value, "idClaseInicialCopiada")
            ReportPropertyChanged("idClaseInicialCopiada")
        End Set
    End Property
    Private _idClaseInicialCopiada As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()> _
    Public Property Revisada() As Boolean
        Get
            Return _Revisada
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("Revisada")
            _Revisada = StructuralObject.SetValidValue(value, "Revisada")
            ReportPropertyChanged("Revisada")
        End Set
    End Property
    Private _Revisada As Boolean

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()> _
    Public Property AnnosConMismoLibro() As Integer
        Get
            Return _AnnosConMismoLibro
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("AnnosConMismoLibro")
            ' LibroTextoAño reads this count on this object and LibroCursoAnterior reads it on the
            ' previous class; both show it only from 2 upward.
            _AnnosConMismoLibro = StructuralObject.SetValidValue(value, "AnnosConMismoLibro")
            ReportPropertyChanged("AnnosConMismoLibro")
        End Set
    End Property
    Private _AnnosConMismoLibro As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()> _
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
    Private _FechaBaja As Nullable(Of DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()> _
    Public Property FechaInicioClase() As Date
        Get
            Return _FechaInicioClase
        End Get
        Set(ByVal value As Date)
            ReportPropertyChanging("FechaInicioClase")
            _FechaInicioClase = StructuralObject.SetValidValue(value, "FechaInicioClase")
            ReportPropertyChanged("FechaInicioClase")
        End Set
    End Property
    Private _FechaInicioClase As Date

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()> _
    Public Property TipoNota() As Integer
        Get
            Return _TipoNota
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("TipoNota")
            _TipoNota = StructuralObject.SetValidValue(value, "TipoNota")
            ReportPropertyChanged("TipoNota")
        End Set
    End Property
    Private _TipoNota As Integer

#End Region
#Region "Navigation Properties"
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "agenda_clases", "agenda")> _
    Public Property agenda() As EntityCollection(Of agenda)
        Get
            ' Collection getters ask the relationship manager by the namespace-qualified
            ' relationship name and the target role name; both strings must match the model
            ' exactly, and the same pattern repeats for every collection below.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of agenda)("calnoriaModel.agenda_clases", "agenda")
        End Get
        Set(ByVal value As EntityCollection(Of agenda))
            ' A Nothing value is ignored, so the collection already attached stays in place. A
            ' non-Nothing value goes to InitializeRelatedCollection; the DataMember attribute lets
            ' DataContract deserialization reach this setter.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of agenda)("calnoriaModel.agenda_clases", "agenda", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "alumnosclases_clases", "alumnosclases")> _
    Public Property alumnosclases() As EntityCollection(Of alumnosclases)
        Get
            ' Links between this class and its students. NumeroAlumnos, CursosColegio, the two
            ' percentages, the absence counts and ObtieneListaAlumnosActuales all read this
            ' collection, and most of them keep only links without a FechaBaja.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_clases", "alumnosclases")
        End Get
        Set(ByVal value As EntityCollection(Of alumnosclases))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_clases", "alumnosclases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "APE_clases", "alumnospreparacionesexamenes")> _
    Public Property alumnospreparacionesexamenes() As EntityCollection(Of alumnospreparacionesexamenes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnospreparacionesexamenes)("calnoriaModel.APE_clases", "alumnospreparacionesexamenes")
        End Get
        Set(ByVal value As EntityCollection(Of alumnospreparacionesexamenes))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnospreparacionesexamenes)("calnoriaModel.APE_clases", "alumnospreparacionesexamenes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "alumnosrefuerzos_clases", "alumnosrefuerzos")> _
    Public Property alumnosrefuerzos() As EntityCollection(Of alumnosrefuerzos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosrefuerzos)("calnoriaModel.alumnosrefuerzos_clases", "alumnosrefuerzos")
        End Get
        Set(ByVal value As EntityCollection(Of alumnosrefuerzos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosrefuerzos)("calnoriaModel.alumnosrefuerzos_clases", "alumnosrefuerzos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "asistenciasinmatricula_clases", "asistenciassinmatricula")> _
    Public Property asistenciassinmatricula() As EntityCollection(Of asistenciassinmatricula)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of asistenciassinmatricula)("calnoriaModel.asistenciasinmatricula_clases", "asistenciassinmatricula")
        End Get
        Set(ByVal value As EntityCollection(Of asistenciassinmatricula))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of asistenciassinmatricula)("calnoriaModel.asistenciasinmatricula_clases", "asistenciassinmatricula", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_aulas", "aulas")> _
    Public Property aulas() As aulas
        Get
            ' Single-valued ends return the Value of the EntityReference that the matching
            ' ...Reference property also exposes, so both views read and write the same
            ' relationship end. Value is Nothing when no related row is attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of aulas)("calnoriaModel.clases_aulas", "aulas").Value
        End Get
        Set(ByVal value As aulas)
            ' Assigning Nothing here goes straight into Value and clears the related aula, unlike
            ' the Reference setter below, which ignores Nothing.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of aulas)("calnoriaModel.clases_aulas", "aulas").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Browsable(False) keeps the raw EntityReference out of designers. It is exposed so callers
    ''' can load or inspect the relationship end directly, and DataMember lets it travel with the
    ''' serialized object.
    ''' </summary>
    <Browsable(False), DataMember()> _
    Public Property aulasReference() As EntityReference(Of aulas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of aulas)("calnoriaModel.clases_aulas", "aulas")
        End Get
        Set(ByVal value As EntityReference(Of aulas))
            ' Only a non-Nothing reference is passed to InitializeRelatedReference; a Nothing
            ' value leaves the existing reference as it was.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of aulas)("calnoriaModel.clases_aulas", "aulas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "calificacionesporunidad_clases", "calificacionesporunidad")> _
    Public Property calificacionesporunidad() As EntityCollection(Of calificacionesporunidad)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificacionesporunidad)("calnoriaModel.calificacionesporunidad_clases", "calificacionesporunidad")
        End Get
        Set(ByVal value As EntityCollection(Of calificacionesporunidad))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificacionesporunidad)("calnoriaModel.calificacionesporunidad_clases", "calificacionesporunidad", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_centroacademico", "centrosacademicos")> _
    Public Property centrosacademicos() As centrosacademicos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.clases_centroacademico", "centrosacademicos").Value
        End Get
        Set(ByVal value As centrosacademicos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.clases_centroacademico", "centrosacademicos").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property centrosacademicosReference() As EntityReference(Of centrosacademicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.clases_centroacademico", "centrosacademicos")
        End Get
        Set(ByVal value As EntityReference(Of centrosacademicos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.clases_centroacademico", "centrosacademicos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_01_librostexto", "libros")> _
    Public Property libros() As libros
        Get
            ' Four single ends point at libros through separate relationships:
            ' clases_01_librostexto here, and clases_02 to clases_04 for libros1 to libros3. The
            ' role name is "libros" in each, so only the relationship name tells them apart.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_01_librostexto", "libros").Value
        End Get
        Set(ByVal value As libros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_01_librostexto", "libros").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property librosReference() As EntityReference(Of libros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_01_librostexto", "libros")
        End Get
        Set(ByVal value As EntityReference(Of libros))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of libros)("calnoriaModel.clases_01_librostexto", "libros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_02_libroslectura1", "libros")> _
    Public Property libros1() As libros
        Get
            ' libros1 backs LibroLectura1; libros2 and libros3 are reachable only through their
            ' own properties.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_02_libroslectura1", "libros").Value
        End Get
        Set(ByVal value As libros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_02_libroslectura1", "libros").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property libros1Reference() As EntityReference(Of libros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_02_libroslectura1", "libros")
        End Get
        Set(ByVal value As EntityReference(Of libros))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of libros)("calnoriaModel.clases_02_libroslectura1", "libros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_03_libroslectura2", "libros")> _
    Public Property libros2() As libros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_03_libroslectura2", "libros").Value
        End Get
        Set(ByVal value As libros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_03_libroslectura2", "libros").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property libros2Reference() As EntityReference(Of libros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_03_libroslectura2", "libros")
        End Get
        Set(ByVal value As EntityReference(Of libros))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of libros)("calnoriaModel.clases_03_libroslectura2", "libros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_04_libroslectura3", "libros")> _
    Public Property libros3() As libros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_04_libroslectura3", "libros").Value
        End Get
        Set(ByVal value As libros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_04_libroslectura3", "libros").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property libros3Reference() As EntityReference(Of libros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.clases_04_libroslectura3", "libros")
        End Get
        Set(ByVal value As EntityReference(Of libros))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of libros)("calnoriaModel.clases_04_libroslectura3", "libros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_clasesanterior", "clases1")> _
    Public Property clases1() As EntityCollection(Of clases)
        Get
            ' Collection end of the self relationship clases_clasesanterior. It holds the classes
            ' whose single end of that relationship points at this one, and ClaseCursoPosterior
            ' describes the first of them.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_clasesanterior", "clases1")
        End Get
        Set(ByVal value As EntityCollection(Of clases))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_clasesanterior", "clases1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_clasesanterior", "clases")> _
    Public Property clases2() As clases
        Get
            ' Single end of the same self relationship. ClaseCursoAnterior and LibroCursoAnterior
            ' read it after checking idClaseCursoAnterior.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.clases_clasesanterior", "clases").Value
        End Get
        Set(ByVal value As clases)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.clases_clasesanterior", "clases").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property clases2Reference() As EntityReference(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.clases_clasesanterior", "clases")
        End Get
        Set(ByVal value As EntityReference(Of clases))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.clases_clasesanterior", "clases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_clasesinicial", "clases1")> _
    Public Property clases11() As EntityCollection(Of clases)
        Get
            ' clases11 and clases3 form a second self relationship, clases_clasesinicial, with the
            ' same one-to-many shape as clases2 and clases1; no display property in this class
            ' reads them.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_clasesinicial", "clases1")
        End Get
        Set(ByVal value As EntityCollection(Of clases))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_clasesinicial", "clases1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_clasesinicial", "clases")> _
    Public Property clases3() As clases
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.clases_clasesinicial", "clases").Value
        End Get
        Set(ByVal value As clases)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.clases_clasesinicial", "clases").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property clases3Reference() As EntityReference(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.clases_clasesinicial", "clases")
        End Get
        Set(ByVal value As EntityReference(Of clases))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.clases_clasesinicial", "clases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_niveltrinity", "nivelestrinity")> _
    Public Property nivelestrinity() As nivelestrinity
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.clases_niveltrinity", "nivelestrinity").Value
        End Get
        Set(ByVal value As nivelestrinity)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.clases_niveltrinity", "nivelestrinity").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property nivelestrinityReference() As EntityReference(Of nivelestrinity)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.clases_niveltrinity", "nivelestrinity")
        End Get
        Set(ByVal value As EntityReference(Of nivelestrinity))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of nivelestrinity)("calnoriaModel.clases_niveltrinity", "nivelestrinity", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_profesores", "profesores")> _
    Public Property profesores() As profesores
        Get
            ' Profesor reads Nombre and Apellidos from this end only when idProfesor has a value;
            ' an unassigned class never touches the navigation.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.clases_profesores", "profesores").Value
        End Get
        Set(ByVal value As profesores)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.clases_profesores", "profesores").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.clases_profesores", "profesores")
        End Get
        Set(ByVal value As EntityReference(Of profesores))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.clases_profesores", "profesores", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_seriesfacturas", "seriesfacturas")> _
    Public Property seriesfacturas() As seriesfacturas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.clases_seriesfacturas", "seriesfacturas").Value
        End Get
        Set(ByVal value As seriesfacturas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.clases_seriesfacturas", "seriesfacturas").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property seriesfacturasReference() As EntityReference(Of seriesfacturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.clases_seriesfacturas", "seriesfacturas")
        End Get
        Set(ByVal value As EntityReference(Of seriesfacturas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of seriesfacturas)("calnoriaModel.clases_seriesfacturas", "seriesfacturas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_temariosbase", "temariosbase_obsoleto")> _
    Public Property temariosbase_obsoleto() As temariosbase_obsoleto
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of temariosbase_obsoleto)("calnoriaModel.clases_temariosbase", "temariosbase_obsoleto").Value
        End Get
        Set(ByVal value As temariosbase_obsoleto)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of temariosbase_obsoleto)("calnoriaModel.clases_temariosbase", "temariosbase_obsoleto").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property temariosbase_obsoletoReference() As EntityReference(Of temariosbase_obsoleto)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of temariosbase_obsoleto)("calnoriaModel.clases_temariosbase", "temariosbase_obsoleto")
        End Get
        Set(ByVal value As EntityReference(Of temariosbase_obsoleto))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of temariosbase_obsoleto)("calnoriaModel.clases_temariosbase", "temariosbase_obsoleto", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "clases_tiposcursos", "cursos")> _
    Public Property cursos() As cursos
        Get
            ' DescripcionDetalladaCurso reads cursos.CursoAcademico without checking idCurso
            ' first, so it needs the related course to be reachable whenever it is read.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cursos)("calnoriaModel.clases_tiposcursos", "cursos").Value
        End Get
        Set(ByVal value As cursos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cursos)("calnoriaModel.clases_tiposcursos", "cursos").Value = value
        End Set
    End Property
    <Browsable(False), DataMember()> _
    Public Property cursosReference() As EntityReference(Of cursos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cursos)("calnoriaModel.clases_tiposcursos", "cursos")
        End Get
        Set(ByVal value As EntityReference(Of cursos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cursos)("calnoriaModel.clases_tiposcursos", "cursos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "evaluaciones_clases", "evaluaciones")> _
    Public Property evaluaciones() As EntityCollection(Of evaluaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of evaluaciones)("calnoriaModel.evaluaciones_clases", "evaluaciones")
        End Get
        Set(ByVal value As EntityCollection(Of evaluaciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of evaluaciones)("calnoriaModel.evaluaciones_clases", "evaluaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "evaluacionespersonalizadas_clases", "evaluacionespersonalizadas")> _
    Public Property evaluacionespersonalizadas() As EntityCollection(Of evaluacionespersonalizadas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of evaluacionespersonalizadas)("calnoriaModel.evaluacionespersonalizadas_clases", "evaluacionespersonalizadas")
        End Get
        Set(ByVal value As EntityCollection(Of evaluacionespersonalizadas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of evaluacionespersonalizadas)("calnoriaModel.evaluacionespersonalizadas_clases", "evaluacionespersonalizadas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "expedientes_clases", "expedientesclases")> _
    Public Property expedientesclases() As EntityCollection(Of expedientesclases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientesclases)("calnoriaModel.expedientes_clases", "expedientesclases")
        End Get
        Set(ByVal value As EntityCollection(Of expedientesclases))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientesclases)("calnoriaModel.expedientes_clases", "expedientesclases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "preevaluaciones_clases", "preevaluaciones")> _
    Public Property preevaluaciones() As EntityCollection(Of preevaluaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of preevaluaciones)("calnoriaModel.preevaluaciones_clases", "preevaluaciones")
        End Get
        Set(ByVal value As EntityCollection(Of preevaluaciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of preevaluaciones)("calnoriaModel.preevaluaciones_clases", "preevaluaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "profesoresclases_clases", "profesoresclases")> _
    Public Property profesoresclases() As EntityCollection(Of profesoresclases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of profesoresclases)("calnoriaModel.profesoresclases_clases", "profesoresclases")
        End Get
        Set(ByVal value As EntityCollection(Of profesoresclases))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of profesoresclases)("calnoriaModel.profesoresclases_clases", "profesoresclases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "programacion_clase", "programacion")> _
    Public Property programacion() As EntityCollection(Of programacion)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of programacion)("calnoriaModel.programacion_clase", "programacion")
        End Get
        Set(ByVal value As EntityCollection(Of programacion))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of programacion)("calnoriaModel.programacion_clase", "programacion", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "sesionesclases_clases", "sesionesclases_obsoleto")> _
    Public Property sesionesclases_obsoleto() As EntityCollection(Of sesionesclases_obsoleto)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of sesionesclases_obsoleto)("calnoriaModel.sesionesclases_clases", "sesionesclases_obsoleto")
        End Get
        Set(ByVal value As EntityCollection(Of sesionesclases_obsoleto))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of sesionesclases_obsoleto)("calnoriaModel.sesionesclases_clases", "sesionesclases_obsoleto", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), _
     EdmRelationshipNavigationProperty("calnoriaModel", "temarioclases_clases", "temarioclases_obsoleto")> _
    Public Property temarioclases_obsoleto() As EntityCollection(Of temarioclases_obsoleto)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of temarioclases_obsoleto)("calnoriaModel.temarioclases_clases", "temarioclases_obsoleto")
        End Get
        Set(ByVal value As EntityCollection(Of temarioclases_obsoleto))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of temarioclases_obsoleto)("calnoriaModel.temarioclases_clases", "temarioclases_obsoleto", value)
            End If
        End Set
    End Property

#End Region

    Private _ClaseCursoAnterior As String
    ''' <summary>
    ''' Describes the class linked through idClaseCursoAnterior. The empty string is a real, cached
    ''' answer for a class with no such link, so it is not recomputed on later reads.
    ''' </summary>
    Public ReadOnly Property ClaseCursoAnterior() As String
        Get
            If _ClaseCursoAnterior Is Nothing Then
                ' The id column picks the branch; clases2 is only navigated when the id has a
                ' value.
                If Me.idClaseCursoAnterior.HasValue Then
                    ' Takes the linked class's DescripcionDetallada, which in turn fills that
                    ' object's own caches. For example, a previous class with Descripcion "B1" and
                    ' no teacher gives "B1 * No Asignado *".
                    _ClaseCursoAnterior = Me.clases2.DescripcionDetallada
                Else
                    _ClaseCursoAnterior = ""
                End If
            End If
            Return _ClaseCursoAnterior
        End Get

    End Property

    Private _LibroCursoAnterior As String
    Public ReadOnly Property LibroCursoAnterior() As String
        Get
            ' Three outcomes are possible: the previous class's text book title, its free-text
            ' Descripcion, or "" when there is no previous class.
            If _LibroCursoAnterior Is Nothing Then
                If Me.idClaseCursoAnterior.HasValue Then
                    If Me.clases2.idLibroTexto.HasValue Then
                        ' Same rule as LibroTextoAño, applied to the previous class: with
                        ' AnnosConMismoLibro 0 or 1 the title stands alone, and with 3 it becomes
                        ' the title followed by " (3)".
                        If Me.clases2.AnnosConMismoLibro < 2 Then
                            _LibroCursoAnterior = Me.clases2.libros.Titulo
                        Else
                            _LibroCursoAnterior = Me.clases2.libros.Titulo & " (" & Me.clases2.AnnosConMismoLibro.ToString & ")"
                        End If
                    Else
                        ' When the previous class has no text book, its free-text Descripcion is
                        ' shown in place of a title.
                        _LibroCursoAnterior = Me.clases2.Descripcion

                        ' The fallback has to end as a non-Nothing string, otherwise the cache
                        ' would still read as not computed and this branch would run again on
                        ' every read.
                        If _LibroCursoAnterior Is Nothing Then
                            _LibroCursoAnterior = ""
                        End If

                    End If
                Else
                    _LibroCursoAnterior = ""
                End If
            End If
            Return _LibroCursoAnterior
        End Get

    End Property

    Private _ClaseCursoPosterior As String
    Public ReadOnly Property ClaseCursoPosterior() As String
        Get
            If _ClaseCursoPosterior Is Nothing Then
                ' Count enumerates the clases1 collection. With several later classes only the
                ' first in the collection's order is described, and with none the result is "".
                If Me.clases1.Count > 0 Then
                    Dim t As clases
                    t = Me.clases1.First
                    ' The text comes from the later class's own DescripcionDetallada, so it
                    ' includes that class's teacher or the unassigned marker.
                    _ClaseCursoPosterior = Me.clases1.First.DescripcionDetallada
                Else
                    _ClaseCursoPosterior = ""
                End If
            End If
            Return _ClaseCursoPosterior
        End Get

    End Property

    Private _Profesor As String
    Public ReadOnly Property Profesor() As String
        Get
            If _Profesor Is Nothing Then
                ' Branches on idProfesor, so an unassigned class gets the fixed marker without
                ' reading the profesores navigation.
                If Me.idProfesor.HasValue Then
                    ' Joins first name and surnames with one space: Nombre "A" and Apellidos "B C"
                    ' give "A B C".
                    _Profesor = Me.profesores.Nombre & " " & Me.profesores.Apellidos
                Else
                    ' This marker, not "", is what gets cached, and it then appears inside
                    ' DescripcionDetallada, DescripcionDetalladaCurso and the previous and next
                    ' class texts.
                    _Profesor = "* No Asignado *"
                End If
            End If
            Return _Profesor
        End Get

    End Property

    Private _NumeroAlumnos As Nullable(Of Integer)
    Public ReadOnly Property NumeroAlumnos() As Nullable(Of Integer)
        Get
            ' A count of zero is a value, so a class with no active students is cached like any
            ' other count.
            If Not _NumeroAlumnos.HasValue Then
                ' A link counts only when the link, its student and its enrolment all lack a
                ' FechaBaja. For example, three links where one student has left and another's
                ' enrolment has ended give 1.
                Try
                    ' The short-circuit AndAlso stops at the first failing check, so a dropped
                    ' link never reads its alumnos or matriculas. The filter runs in memory over
                    ' the collection.
                    _NumeroAlumnos = Me.alumnosclases.Where(Function(a) Not a.FechaBaja.HasValue AndAlso Not a.alumnos.FechaBaja.HasValue AndAlso Not a.matriculas.FechaBaja.HasValue).Count
                Catch ex As Exception
                    ' Any failure while counting is reported as no value, unlike a group with no
                    ' active students, and nothing is cached so the next read tries again.
                    _NumeroAlumnos = Nothing
                End Try
            End If

            Return _NumeroAlumnos
        End Get

    End Property

    Private _HorasSemanales As Nullable(Of Decimal)
    Public ReadOnly Property HorasSemanales() As Nullable(Of Decimal)
        Get
            ' A total of 0 still has a value, so a class with no scheduled days is cached too and
            ' not recomputed.
            If Not _HorasSemanales.HasValue Then
                Dim Horas As Decimal = 0
                ' Each scheduled weekday adds its end minus its start in hours, fractions
                ' included: Lunes 17:00-18:30 and Jueves 17:00-18:00 add 1.5 and 1, for 2.5.
                If Me.HoraInicioLunes.HasValue Then
                    Dim ts As TimeSpan = Me.HoraFinLunes.Value.Subtract(Me.HoraInicioLunes.Value)
                    ' TotalHours is a Double while Horas is a Decimal, so each addition relies on
                    ' an implicit Double-to-Decimal conversion.
                    Horas += ts.TotalHours
                End If
                If Me.HoraInicioMartes.HasValue Then
                    Dim ts As TimeSpan = Me.HoraFinMartes.Value.Subtract(Me.HoraInicioMartes.Value)
                    Horas += ts.TotalHours
                End If
                If Me.HoraInicioMiercoles.HasValue Then
                    Dim ts As TimeSpan = Me.HoraFinMiercoles.Value.Subtract(Me.HoraInicioMiercoles.Value)
                    Horas += ts.TotalHours
                End If
                If Me.HoraInicioJueves.HasValue Then
                    Dim ts As TimeSpan = Me.HoraFinJueves.Value.Subtract(Me.HoraInicioJueves.Value)
                    Horas += ts.TotalHours
                End If
                If Me.HoraInicioViernes.HasValue Then
                    Dim ts As TimeSpan = Me.HoraFinViernes.Value.Subtract(Me.HoraInicioViernes.Value)
                    Horas += ts.TotalHours
                End If

                ' The cache is written only after all five days are summed, so a partial total is
                ' never stored.
                _HorasSemanales = Horas
            End If
            Return _HorasSemanales

        End Get

    End Property

    Private _CursosColegio As String
    Public ReadOnly Property CursosColegio() As String
        Get
            If _CursosColegio Is Nothing Then

                ' Starting from "" gives the Contains test below a string to search on the first
                ' match, and means a class with no matching enrolments caches "" rather than
                ' Nothing.
                _CursosColegio = ""

                ' Only links without a FechaBaja contribute. Unlike NumeroAlumnos, the student's
                ' and the enrolment's own FechaBaja are not checked here.
                Dim ListaMatriculas = Me.alumnosclases.Where(Function(x) Not x.FechaBaja.HasValue).Select(Function(x) x.matriculas)
                For Each m As matriculas In ListaMatriculas
                    ' Each course is stored followed by a comma, and the test wraps both sides in
                    ' commas, so only whole entries match. With "3A", "4B", "3A" the list becomes
                    ' "3A," then "3A,4B,", and the second "3A" is skipped because ",3A,4B,"
                    ' contains ",3A,". A course "3" would not match inside "13,".
                    If m.CursoEscolar IsNot Nothing AndAlso m.CursoEscolar <> "" And Not ("," & _CursosColegio).Contains("," & m.CursoEscolar & ",") Then
                        _CursosColegio &= m.CursoEscolar & ","
                    End If
                Next
                ' Every entry was added with a trailing comma, so trimming leaves "3A,4B"; with no
                ' courses it stays "".
                _CursosColegio = _CursosColegio.TrimEnd(","c)

            End If

            Return _CursosColegio
        End Get

    End Property

    Private _DescripcionHoraria As String
    Public ReadOnly Property DescripcionHoraria() As String
        Get
            If _DescripcionHoraria Is Nothing Then

                ' desc collects each day with its own times, dias collects only the day names, and
                ' juntos stays True while every scheduled day matches the first scheduled day's
                ' times. Both strings are built side by side, and one of them is picked at the
                ' end.
                Dim desc As String = ""
                Dim dias As String = ""
                Dim juntos As Boolean = True
                Dim HoraInicioSemana As TimeSpan?
                Dim HoraFinSemana As TimeSpan?

                ' Lunes is checked first, so when it is scheduled it sets the reference times with
                ' no comparison, and its texts carry no leading space.
                If Me.HoraInicioLunes.HasValue Then
                    HoraInicioSemana = Me.HoraInicioLunes
                    HoraFinSemana = Me.HoraFinLunes

                    dias = "Lunes"
                    ' Each time is printed as two-digit hours and minutes taken from the span's
                    ' Hours and Minutes parts; 9:05 to 10:00 gives "Lunes 09:05-10:00".
                    desc &= "Lunes " & Me.HoraInicioLunes.Value.Hours.ToString.PadLeft(2, "0"c) & ":" & Me.HoraInicioLunes.Value.Minutes.ToString.PadLeft(2, "0"c) & "-" & Me.HoraFinLunes.Value.Hours.ToString.PadLeft(2, "0"c) & ":" & Me.HoraFinLunes.Value.Minutes.ToString.PadLeft(2, "0"c)
                End If

                If Me.HoraInicioMartes.HasValue Then
                    dias &= " Martes"
                    desc &= " Martes " & Me.HoraInicioMartes.Value.Hours.ToString.PadLeft(2, "0"c) & ":" & Me.HoraInicioMartes.Value.Minutes.ToString.PadLeft(2, "0"c) & "-" & Me.HoraFinMartes.Value.Hours.ToString.PadLeft(2, "0"c) & ":" & Me.HoraFinMartes.Value.Minutes.ToString.PadLeft(2, "0"c)
                    ' If an earlier day already set the reference times, a different start or end
                    ' on this day turns juntos off for good. Otherwise this is the first scheduled
                    ' day, and its times become the reference for the days after it.
                    If HoraInicioSemana.HasValue Then
                        If HoraInicioSemana <> Me.HoraInicioMartes OrElse HoraFinSemana <> Me.HoraFinMartes Then juntos = False
                    Else
                        HoraInicioSemana = Me.HoraInicioMartes
                        HoraFinSemana = Me.HoraFinMartes
                    End If
                End If
                If Me.HoraInicioMiercoles.HasValue Then
                    dias &= " Miércoles"
                    desc &= " Miércoles " & Me.HoraInicioMiercoles.Value.Hours.ToString.PadLeft(2, "0"c) & ":" & Me.HoraInicioMiercoles.Value.Minutes.ToString.PadLeft(2, "0"c) & "-" & Me.HoraFinMiercoles.Value.Hours.ToString.PadLeft(2, "0"c) & ":" & Me.HoraFinMiercoles.Value.Minutes.ToString.PadLeft(2, "0"c)
                    If HoraInicioSemana.HasValue Then
                        ' Same test as for Martes: days are compared only with the first scheduled
                        ' day, not with each other.
                        If HoraInicioSemana <> Me.HoraInicioMiercoles OrElse HoraFinSemana <> Me.HoraFinMiercoles Then juntos = False
                    Else
                        HoraInicioSemana = Me.HoraInicioMiercoles
                        HoraFinSemana = Me.HoraFinMiercoles
                    End If
                End If
                If Me.HoraInicioJueves.HasValue Then
                    dias &= " Jueves"
                    desc &= " Jueves " & Me.HoraInicioJueves.Value.Hours.ToString.PadLeft(2, "0"c) & ":" & Me.HoraInicioJueves.Value.Minutes.ToString.PadLeft(2, "0"c) & "-" & Me.HoraFinJueves.Value.Hours.ToString.PadLeft(2, "0"c) & ":" & Me.HoraFinJueves.Value.Minutes.ToString.PadLeft(2, "0"c)
                    If HoraInicioSemana.HasValue Then
                        If HoraInicioSemana <> Me.HoraInicioJueves OrElse HoraFinSemana <> Me.HoraFinJueves Then juntos = False
                    Else
                        HoraInicioSemana = Me.HoraInicioJueves
                        HoraFinSemana = Me.HoraFinJueves
                    End If
                End If
                If Me.HoraInicioViernes.HasValue Then
                    dias &= " Viernes"
                    desc &= " Viernes " & Me.HoraInicioViernes.Value.Hours.ToString.PadLeft(2, "0"c) & ":" & Me.HoraInicioViernes.Value.Minutes.ToString.PadLeft(2, "0"c) & "-" & Me.HoraFinViernes.Value.Hours.ToString.PadLeft(2, "0"c) & ":" & Me.HoraFinViernes.Value.Minutes.ToString.PadLeft(2, "0"c)
                    If HoraInicioSemana.HasValue Then
                        If HoraInicioSemana <> Me.HoraInicioViernes OrElse HoraFinSemana <> Me.HoraFinViernes Then juntos = False
                    Else
                        HoraInicioSemana = Me.HoraInicioViernes
                        HoraFinSemana = Me.HoraFinViernes
                    End If
                End If

                ' With no scheduled day the reference start never gets a value, and the cached
                ' text is "".
                If HoraInicioSemana.HasValue Then
                    ' A single scheduled day also takes this branch, because juntos starts True
                    ' and nothing compares against it.
                    If juntos Then
                        ' With Lunes and Miércoles both 17:00-18:00 this gives "Lunes Miércoles
                        ' 17:00-18:00". Trim on dias drops the leading space that later day names
                        ' carry when Lunes is not scheduled.
                        _DescripcionHoraria = dias.Trim & " " & _
                            HoraInicioSemana.Value.Hours.ToString.PadLeft(2, "0"c) & _
                            ":" & _
                            HoraInicioSemana.Value.Minutes.ToString.PadLeft(2, "0"c) & _
                            "-" & _
                            HoraFinSemana.Value.Hours.ToString.PadLeft(2, "0"c) & _
                            ":" & _
                            HoraFinSemana.Value.Minutes.ToString.PadLeft(2, "0"c)
                    Else
                        ' Used when any two days differ: Lunes 17:00-18:00 with Miércoles
                        ' 18:00-19:00 gives "Lunes 17:00-18:00 Miércoles 18:00-19:00", and Trim
                        ' removes the leading space left when Lunes is not scheduled.
                        _DescripcionHoraria = desc.Trim
                    End If
                Else
                    _DescripcionHoraria = ""
                End If

            End If
            Return _DescripcionHoraria
        End Get

    End Property

    Private _DescripcionHorariaCorta As String
    Public ReadOnly Property DescripcionHorariaCorta() As String
        Get
            If _DescripcionHorariaCorta Is Nothing Then
                ' Reads DescripcionHoraria, computing and caching it first if needed, then
                ' shortens the day names: "Lunes Miércoles 17:00-18:00" becomes "L X 17:00-18:00".
                ' Miércoles maps to X, which keeps it apart from Martes' M.
                _DescripcionHorariaCorta = Me.DescripcionHoraria.Replace("Lunes", "L").Replace("Martes", "M").Replace("Miércoles", "X").Replace("Jueves", "J").Replace("Viernes", "V")
            End If
            Return _DescripcionHorariaCorta
        End Get
    End Property

    Private _DescripcionHorariaCortaIngles As String
    Public ReadOnly Property DescripcionHorariaCortaIngles() As String
        Get
            If _DescripcionHorariaCortaIngles Is Nothing Then
                ' Same source text with two-letter English day codes: "Lunes Miércoles
                ' 17:00-18:00" becomes "MO WE 17:00-18:00". An empty timetable stays "".
                _DescripcionHorariaCortaIngles = Me.DescripcionHoraria.Replace("Lunes", "MO").Replace("Martes", "TU").Replace("Miércoles", "WE").Replace("Jueves", "TH").Replace("Viernes", "FR")
            End If
            Return _DescripcionHorariaCortaIngles
        End Get
    End Property

    Public ReadOnly Property DescripcionHorariaCortaYTrinityIngles() As String
        Get
            ' Tests idNivelTrinity, then appends the level's Descripcion after one space, so short
            ' text S and level D give "S D". With an empty timetable the result starts with that
            ' space, as in " D".
            If Me.idNivelTrinity.HasValue Then
                Return Me.DescripcionHorariaCortaIngles & " " & Me.nivelestrinity.Descripcion
            Else
                Return Me.DescripcionHorariaCortaIngles
            End If
        End Get
    End Property

    Private _HorarioLunes As String
    Public ReadOnly Property HorarioLunes() As String
        Get
            If _HorarioLunes Is Nothing Then
                ' Unlike DescripcionHoraria, the per-day texts put spaces around the dash, as in
                ' "09:05 - 10:00". An unscheduled day yields "", which is cached like any other
                ' result.
                _HorarioLunes = If(Me.HoraInicioLunes.HasValue,
                        Me.HoraInicioLunes.Value.Hours.ToString.PadLeft(2, "0"c) & _
                        ":" & _
                        Me.HoraInicioLunes.Value.Minutes.ToString.PadLeft(2, "0"c) & _
                        " - " & _
                        Me.HoraFinLunes.Value.Hours.ToString.PadLeft(2, "0"c) & _
                        ":" & _
                        Me.HoraFinLunes.Value.Minutes.ToString.PadLeft(2, "0"c),
                        "")
            End If
            Return _HorarioLunes
        End Get
    End Property

    Private _HorarioMartes As String
    Public ReadOnly Property HorarioMartes() As String
        Get
            If _HorarioMartes Is Nothing Then
                ' Same format and rule as HorarioLunes, applied to Martes; Miercoles, Jueves and
                ' Viernes below follow the same pattern.
                _HorarioMartes = If(Me.HoraInicioMartes.HasValue,
                        Me.HoraInicioMartes.Value.Hours.ToString.PadLeft(2, "0"c) & _
                        ":" & _
                        Me.HoraInicioMartes.Value.Minutes.ToString.PadLeft(2, "0"c) & _
                        " - " & _
                        Me.HoraFinMartes.Value.Hours.ToString.PadLeft(2, "0"c) & _
                        ":" & _
                        Me.HoraFinMartes.Value.Minutes.ToString.PadLeft(2, "0"c),
                        "")
            End If

            Return _HorarioMartes
        End Get
    End Property

    Private _HorarioMiercoles As String
    Public ReadOnly Property HorarioMiercoles() As String
        Get
            If _HorarioMiercoles Is Nothing Then
                _HorarioMiercoles = If(Me.HoraInicioMiercoles.HasValue,
                        Me.HoraInicioMiercoles.Value.Hours.ToString.PadLeft(2, "0"c) & _
                        ":" & _
                        Me.HoraInicioMiercoles.Value.Minutes.ToString.PadLeft(2, "0"c) & _
                        " - " & _
                        Me.HoraFinMiercoles.Value.Hours.ToString.PadLeft(2, "0"c) & _
                        ":" & _
                        Me.HoraFinMiercoles.Value.Minutes.ToString.PadLeft(2, "0"c),
                        "")
            End If

            Return _HorarioMiercoles
        End Get
    End Property

    Private _HorarioJueves As String
    Public ReadOnly Property HorarioJueves() As String
        Get
            If _HorarioJueves Is Nothing Then
                _HorarioJueves = If(Me.HoraInicioJueves.HasValue,
                        Me.HoraInicioJueves.Value.Hours.ToString.PadLeft(2, "0"c) & _
                        ":" & _
                        Me.HoraInicioJueves.Value.Minutes.ToString.PadLeft(2, "0"c) & _
                        " - " & _
                        Me.HoraFinJueves.Value.Hours.ToString.PadLeft(2, "0"c) & _
                        ":" & _
                        Me.HoraFinJueves.Value.Minutes.ToString.PadLeft(2, "0"c),
                        "")
            End If

            Return _HorarioJueves
        End Get
    End Property

    Private _HorarioViernes As String
    Public ReadOnly Property HorarioViernes() As String
        Get
            If _HorarioViernes Is Nothing Then
                _HorarioViernes = If(Me.HoraInicioViernes.HasValue,
                        Me.HoraInicioViernes.Value.Hours.ToString.PadLeft(2, "0"c) & _
                        ":" & _
                        Me.HoraInicioViernes.Value.Minutes.ToString.PadLeft(2, "0"c) & _
                        " - " & _
                        Me.HoraFinViernes.Value.Hours.ToString.PadLeft(2, "0"c) & _
                        ":" & _
                        Me.HoraFinViernes.Value.Minutes.ToString.PadLeft(2, "0"c),
                        "")
            End If

            Return _HorarioViernes
        End Get
    End Property

    Private _PorcentajeVarones As Nullable(Of Integer)
    Public ReadOnly Property PorcentajeVarones() As Nullable(Of Integer)
        Get
            If Not _PorcentajeVarones.HasValue Then
                ' Any stops at the first active link. With no active links the percentage is 0 and
                ' the division is never reached, so Total is at least 1 whenever it is used.
                If Me.alumnosclases.Any(Function(x) Not x.FechaBaja.HasValue) Then
                    Dim Total As Integer = Me.alumnosclases.Where(Function(X) Not X.FechaBaja.HasValue).Count
                    ' And evaluates both sides, so alumnos.Sexo is read for every link, dropped or
                    ' not; the count keeps only active links whose Sexo equals "HOMBRE".
                    Dim Varones As Integer = Me.alumnosclases.Where(Function(x) Not x.FechaBaja.HasValue And x.alumnos.Sexo = "HOMBRE").Count
                    ' The / operator divides in floating point before Math.Round, which by default
                    ' rounds a half to the even integer: 1 of 8 gives 12.5 and then 12, while 3 of
                    ' 10 gives 30.
                    _PorcentajeVarones = CInt(Math.Round(Varones * 100 / Total, 0))
                Else
                    _PorcentajeVarones = 0
                End If
            End If

            Return _PorcentajeVarones
        End Get

    End Property

    Private _PorcentajeMujeres As Nullable(Of Integer)
    Public ReadOnly Property PorcentajeMujeres() As Nullable(Of Integer)
        Get
            If Not _PorcentajeMujeres.HasValue Then
                If Me.alumnosclases.Any(Function(x) Not x.FechaBaja.HasValue) Then
                    Dim Total As Integer = Me.alumnosclases.Where(Function(X) Not X.FechaBaja.HasValue).Count
                    ' Counts every active link whose Sexo is not "HOMBRE", so an empty or any
                    ' other value lands here, and the two percentages split the same set of
                    ' students between them.
                    Dim Mujeres As Integer = Me.alumnosclases.Where(Function(x) Not x.FechaBaja.HasValue And x.alumnos.Sexo <> "HOMBRE").Count
                    ' Rounded on its own, separately from PorcentajeVarones: 7 of 8 gives 87.5 and
                    ' then 88, which together with the 12 above makes 100; 1 of 3 and 2 of 3 give
                    ' 33 and 67.
                    _PorcentajeMujeres = CInt(Math.Round(Mujeres * 100 / Total, 0))
                Else
                    _PorcentajeMujeres = 0
                End If
            End If

            Return _PorcentajeMujeres
        End Get

    End Property

    Private _LibroTextoAño As String
    Public ReadOnly Property LibroTextoAño As String
        Get
            If _LibroTextoAño Is Nothing Then
                ' Tests idLibroTexto, then reads the text book through libros. The year count in
                ' parentheses appears only from 2 upward, so 0 and 1 both show the bare title.
                If Me.idLibroTexto.HasValue Then
                    If Me.AnnosConMismoLibro < 2 Then
                        _LibroTextoAño = Me.libros.Titulo
                    Else
                        _LibroTextoAño = Me.libros.Titulo & " (" & Me.AnnosConMismoLibro.ToString & ")"
                    End If
                Else
                    _LibroTextoAño = ""
                End If
            End If
            Return _LibroTextoAño
        End Get

    End Property

    Private _LibroLectura1 As String
    Public ReadOnly Property LibroLectura1 As String
        Get
            If _LibroLectura1 Is Nothing Then
                ' Tests idLibroLectura1 and shows only the title, with no year count, unlike
                ' LibroTextoAño.
                If Me.idLibroLectura1.HasValue Then
                    _LibroLectura1 = Me.libros1.Titulo
                Else
                    _LibroLectura1 = ""
                End If
            End If
            Return _LibroLectura1
        End Get

    End Property

    Private _DescripcionDetallada As String
    Public ReadOnly Property DescripcionDetallada As String
        Get
            If _DescripcionDetallada Is Nothing Then
                ' Joins Descripcion and Profesor with one space, filling the Profesor cache along
                ' the way. A Nothing Descripcion leaves a leading space, as in " * No Asignado *".
                _DescripcionDetallada = Me.Descripcion & " " & Me.Profesor
            End If
            Return _DescripcionDetallada
        End Get

    End Property

    Private _DescripcionDetalladaCurso As String
    Public ReadOnly Property DescripcionDetalladaCurso As String
        Get
            If _DescripcionDetalladaCurso Is Nothing Then
                ' Builds CursoAcademico, then " - ", then the same text as DescripcionDetallada.
                ' It does not reuse that property's cache; it reads Descripcion and Profesor
                ' again.
                _DescripcionDetalladaCurso = Me.cursos.CursoAcademico & " - " & Me.Descripcion & " " & Me.Profesor
            End If
            Return _DescripcionDetalladaCurso
        End Get

    End Property

    ReadOnly Property TotalFaltasAsistencia() As Integer
        Get
            ' Counts absences across every student link, including links that carry a FechaBaja,
            ' and is recomputed on every read.
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia01() As Integer
        Get
            ' Keeps absences whose Fecha falls in January of any year, so several school years in
            ' the collection add together. Every absence needs a Fecha, since .Value is read.
            ' FaltasAsistencia02 to 12 repeat this for months 2 to 12.
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 1).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia02() As Integer
        Get
            ' When every absence has a Fecha, the twelve monthly counts add up to
            ' TotalFaltasAsistencia.
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 2).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia03() As Integer
        Get
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 3).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia04() As Integer
        Get
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 4).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia05() As Integer
        Get
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 5).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia06() As Integer
        Get
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 6).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia07() As Integer
        Get
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 7).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia08() As Integer
        Get
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 8).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia09() As Integer
        Get
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 9).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia10() As Integer
        Get
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 10).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia11() As Integer
        Get
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 11).Count
        End Get

    End Property
    ReadOnly Property FaltasAsistencia12() As Integer
        Get
            Return Me.alumnosclases.SelectMany(Function(x) x.faltasasistencias).Where(Function(x) x.Fecha.Value.Month = 12).Count
        End Get

    End Property

    Public Shared Sub RellenaPropiedadesSL(ByVal Query As Generic.List(Of clases))
        Try

            ' An empty list does nothing. A Nothing list fails on Count, and the exception ends in
            ' the Catch below.
            If Query.Count > 0 Then
                ' The property list is taken once from the runtime type of the first element and
                ' reused for all; each property is then looked up again by name on each element's
                ' own type.
                Dim Properties = Query.First.GetType.GetProperties

                For Each Cls In Query

                    ' CanWrite is False only for properties without a setter, which include the
                    ' computed display values. Reading each one fills its cache now, so the
                    ' navigation reads behind them happen during this call rather than at later
                    ' reads.
                    For Each p In Properties.Where(Function(x) Not x.CanWrite)
                        ' The returned value is discarded; only the side effect of filling the
                        ' caches matters, so the uncached absence counts are computed here and
                        ' thrown away.
                        Cls.GetType.GetProperty(p.Name).GetValue(Cls)
                    Next

                Next

            End If

        Catch ex As Exception
            ' A failure on any element stops the whole pass and leaves the later elements
            ' unfilled; it is only written to the debug output, and the caller is not told.
            Debug.Write(ex.Message)
        End Try

    End Sub

    Public Shared Function ObtieneListaAlumnosActuales(ByVal c As clases) As String

        ' The header line is always present, so a class with no active students returns just
        ' "Alumnos:" and a line break.
        Dim Texto As String = "Alumnos:" & vbCrLf

        ' Only links without a FechaBaja are listed, in collection order, one name per line, each
        ' followed by CRLF. Two students A and B give "Alumnos:", "A" and "B", each ending in
        ' CRLF.
        For Each ac In c.alumnosclases.Where(Function(x) Not x.FechaBaja.HasValue)
            Texto &= ac.alumnos.NombreCompletoMayusculas & vbCrLf
        Next

        Return Texto
    End Function

End Class
