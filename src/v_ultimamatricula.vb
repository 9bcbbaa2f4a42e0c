' Represents one row of the calnoriaModel entity v_ultimamatricula as an Entity Framework
' EntityObject, with a factory that fills the five key members and one property per column. Every
' setter follows the same path: ReportPropertyChanging, then StructuralObject.SetValidValue into a
' private backing field, then ReportPropertyChanged, so whatever context tracks the instance sees
' each assignment. The five members flagged EntityKeyProperty together form the entity key and are
' the only non-nullable ones, and only their setters skip that path when the value does not
' change. Instances can be serialized by field through Serializable and as a data contract through
' the DataMember properties.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Serializable lets field-based formatters copy the private backing fields. DataContract with
''' IsReference True makes the data-contract serializer keep object identity, so an instance reached
''' twice in one graph is written once and referenced afterwards. The EdmEntityType attribute binds
''' this class to the type v_ultimamatricula in the calnoriaModel namespace, and the runtime matches
''' properties to model members through that metadata.
''' </summary>
<Serializable()> _
<System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="v_ultimamatricula")>  _
<System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class v_ultimamatricula
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new v_ultimamatricula object.
    '''</summary>
    '''<param name="idmatricula">Initial value of the idmatricula property.</param>
    '''<param name="realizaExamenOral">Initial value of the RealizaExamenOral property.</param>
    '''<param name="realizaExamenEscrito">Initial value of the RealizaExamenEscrito property.</param>
    '''<param name="requiereTransporte">Initial value of the RequiereTransporte property.</param>
    '''<param name="requiereComedor">Initial value of the RequiereComedor property.</param>
    Public Shared Function Createv_ultimamatricula(idmatricula As Integer, realizaExamenOral As Boolean, realizaExamenEscrito As Boolean, requiereTransporte As Boolean, requiereComedor As Boolean) As v_ultimamatricula
        ' Only the five key members are assigned here; every nullable property starts as Nothing
        ' and must be set afterwards by the caller. The instance is created and returned without
        ' being attached to any context, so no tracking applies until the caller adds or attaches
        ' it.
        Dim v_ultimamatricula As New v_ultimamatricula()
        ' Each key setter returns early when the new value equals the current one, so default
        ' arguments produce no notifications. On a fresh object _idmatricula is 0, so
        ' Createv_ultimamatricula(0, False, False, False, False) raises none at all, while passing
        ' 7 raises one changing/changed pair for idmatricula. Either way the field ends up equal
        ' to the argument.
        v_ultimamatricula.idmatricula = idmatricula
        ' The four Boolean arguments belong to the key together with idmatricula. Two objects with
        ' idmatricula 7, one with RealizaExamenOral True and one with False, therefore have
        ' different entity keys.
        v_ultimamatricula.RealizaExamenOral = realizaExamenOral
        v_ultimamatricula.RealizaExamenEscrito = realizaExamenEscrito
        v_ultimamatricula.RequiereTransporte = requiereTransporte
        v_ultimamatricula.RequiereComedor = requiereComedor
        Return v_ultimamatricula
    End Function

#End Region

#Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idmatricula() As Integer
        Get
            ' Reads return the backing field directly and never report anything to change
            ' tracking.
            Return _idmatricula
        End Get
        Set(value As Integer)
            ' The equality check makes re-assigning the current key value a no-op instead of a
            ' reported change. Entity Framework does not allow key members of a tracked entity to
            ' change, so this check lets code assign the same key again without reporting a
            ' change.
            If (_idmatricula <> value) Then
                ' Changing is reported before the field is written so the tracker can see the
                ' value as it was before the write. Writing the field first would leave the
                ' tracker looking at the new value when it is told a change is about to happen.
                ReportPropertyChanging("idmatricula")
                ' For a non-nullable Integer, SetValidValue hands back the value unchanged, so any
                ' Integer, including 0 and negatives, is accepted as a key.
                _idmatricula = StructuralObject.SetValidValue(value, "idmatricula")
                ' Changed is reported only after the write, and the name passed must match the
                ' mapped property name exactly, since the tracker and PropertyChanged listeners
                ' identify the member by that string.
                ReportPropertyChanged("idmatricula")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds the key value. It is 0 on a new instance until the factory or the setter writes it.
    ''' </summary>
    Private _idmatricula As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Nullable(Of Date)
        Get
            ' Nothing here means the column has no date. Callers must check HasValue before
            ' reading Value.
            Return _Fecha
        End Get
        Set(value As Nullable(Of Date))
            ' Unlike the key setters, this has no equality check, so assigning the same date again
            ' still reports a changing/changed pair. The same holds for every nullable and String
            ' property below.
            ReportPropertyChanging("Fecha")
            ' SetValidValue passes a nullable Date through as given, so Nothing is accepted, which
            ' matches IsNullable True on the attribute.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAlumno() As Nullable(Of Integer)
        Get
            ' Returns the stored number or Nothing. The class neither looks it up nor checks it
            ' against any other entity.
            Return _idAlumno
        End Get
        Set(value As Nullable(Of Integer))
            ' Any Integer or Nothing is stored. No range check happens in this setter or in
            ' SetValidValue for this type.
            ReportPropertyChanging("idAlumno")
            _idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
        End Set
    End Property
    Private _idAlumno As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCurso() As Nullable(Of Integer)
        Get
            ' Like idAlumno, a plain nullable Integer with no relation resolved by this class.
            Return _idCurso
        End Get
        Set(value As Nullable(Of Integer))
            ' Reports the change even if the same value is assigned again, so change tracking
            ' records every assignment.
            ReportPropertyChanging("idCurso")
            _idCurso = StructuralObject.SetValidValue(value, "idCurso")
            ReportPropertyChanged("idCurso")
        End Set
    End Property
    Private _idCurso As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFacturaMatricula() As Nullable(Of Integer)
        Get
            ' Nothing means no value is stored in this column. The class does not distinguish
            ' between "not yet assigned" and "explicitly cleared".
            Return _idFacturaMatricula
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFacturaMatricula")
            _idFacturaMatricula = StructuralObject.SetValidValue(value, "idFacturaMatricula")
            ReportPropertyChanged("idFacturaMatricula")
        End Set
    End Property
    Private _idFacturaMatricula As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ImporteMatriculaEspecial() As Nullable(Of Double)
        Get
            ' Held as a nullable Double with no rounding or range check. Nothing is distinct from
            ' 0.0, so code that sums these amounts must decide how to treat a missing one.
            Return _ImporteMatriculaEspecial
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ImporteMatriculaEspecial")
            ' SetValidValue keeps the Double exactly as passed. For example, 12.5 stays 12.5 and a
            ' negative value is stored as given.
            _ImporteMatriculaEspecial = StructuralObject.SetValidValue(value, "ImporteMatriculaEspecial")
            ReportPropertyChanged("ImporteMatriculaEspecial")
        End Set
    End Property
    Private _ImporteMatriculaEspecial As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PrecioCursoEspecial() As Nullable(Of Double)
        Get
            ' Same shape as ImporteMatriculaEspecial: an optional Double, stored unchanged, with
            ' Nothing meaning no value.
            Return _PrecioCursoEspecial
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PrecioCursoEspecial")
            _PrecioCursoEspecial = StructuralObject.SetValidValue(value, "PrecioCursoEspecial")
            ReportPropertyChanged("PrecioCursoEspecial")
        End Set
    End Property
    Private _PrecioCursoEspecial As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            ' An optional second date on the row. Nothing and a real date are both accepted, and
            ' no ordering against Fecha is enforced here.
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaBaja() As Nullable(Of Integer)
        Get
            ' Optional Integer with no validation. Setting it does not require FechaBaja to be
            ' set, or the other way round.
            Return _idCausaBaja
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCausaBaja")
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property
    Private _idCausaBaja As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idConvocatoriaTrinity() As Nullable(Of Integer)
        Get
            ' Plain optional Integer, stored as given with a change report on every assignment.
            Return _idConvocatoriaTrinity
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idConvocatoriaTrinity")
            _idConvocatoriaTrinity = StructuralObject.SetValidValue(value, "idConvocatoriaTrinity")
            ReportPropertyChanged("idConvocatoriaTrinity")
        End Set
    End Property
    Private _idConvocatoriaTrinity As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ReferenciaTrinity() As String
        Get
            ' String properties return Nothing when the column has no value, so callers must guard
            ' before calling string methods on the result.
            Return _ReferenciaTrinity
        End Get
        Set(value As String)
            ReportPropertyChanging("ReferenciaTrinity")
            ' The True argument tells SetValidValue that Nothing is allowed. An empty string is
            ' stored as an empty string and remains distinct from Nothing.
            _ReferenciaTrinity = StructuralObject.SetValidValue(value, True, "ReferenciaTrinity")
            ReportPropertyChanged("ReferenciaTrinity")
        End Set
    End Property
    Private _ReferenciaTrinity As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PrecioTrinity() As Nullable(Of Double)
        Get
            ' Optional Double stored without rounding. Nothing means no amount is present.
            Return _PrecioTrinity
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PrecioTrinity")
            _PrecioTrinity = StructuralObject.SetValidValue(value, "PrecioTrinity")
            ReportPropertyChanged("PrecioTrinity")
        End Set
    End Property
    Private _PrecioTrinity As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNivelTrinity() As Nullable(Of Integer)
        Get
            ' Optional Integer, stored unchanged. Like the other id-named members, it is not
            ' resolved to another entity by this class.
            Return _idNivelTrinity
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNivelTrinity")
            _idNivelTrinity = StructuralObject.SetValidValue(value, "idNivelTrinity")
            ReportPropertyChanged("idNivelTrinity")
        End Set
    End Property
    Private _idNivelTrinity As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RealizaExamenOral() As Boolean
        Get
            ' Key member. It defaults to False and is never Nothing, because Boolean is a value
            ' type and IsNullable is False.
            Return _RealizaExamenOral
        End Get
        Set(value As Boolean)
            ' Same guard as idmatricula. Because the backing field starts as False, setting False
            ' on a new instance raises no notifications.
            If (_RealizaExamenOral <> value) Then
                ReportPropertyChanging("RealizaExamenOral")
                ' SetValidValue returns the Boolean unchanged, so the guard above is the only
                ' thing that can stop the write.
                _RealizaExamenOral = StructuralObject.SetValidValue(value, "RealizaExamenOral")
                ReportPropertyChanged("RealizaExamenOral")
            End If
        End Set
    End Property
    Private _RealizaExamenOral As Boolean

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RealizaExamenEscrito() As Boolean
        Get
            ' Second Boolean key member. It takes part in entity identity together with
            ' idmatricula, RealizaExamenOral, RequiereTransporte and RequiereComedor.
            Return _RealizaExamenEscrito
        End Get
        Set(value As Boolean)
            ' Equal values skip the notification pair, so toggling this member is the only way its
            ' setter reports a change to the key.
            If (_RealizaExamenEscrito <> value) Then
                ReportPropertyChanging("RealizaExamenEscrito")
                _RealizaExamenEscrito = StructuralObject.SetValidValue(value, "RealizaExamenEscrito")
                ReportPropertyChanged("RealizaExamenEscrito")
            End If
        End Set
    End Property
    Private _RealizaExamenEscrito As Boolean

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroEstudios() As Nullable(Of Integer)
        Get
            ' Optional Integer with no check, stored as given.
            Return _idCentroEstudios
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCentroEstudios")
            _idCentroEstudios = StructuralObject.SetValidValue(value, "idCentroEstudios")
            ReportPropertyChanged("idCentroEstudios")
        End Set
    End Property
    Private _idCentroEstudios As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CursoEscolar() As String
        Get
            ' Free text stored as given. Neither this setter nor SetValidValue checks its length
            ' or format.
            Return _CursoEscolar
        End Get
        Set(value As String)
            ReportPropertyChanging("CursoEscolar")
            ' Nothing is allowed because of the True argument. Any length limit is enforced only
            ' when the context saves, not here.
            _CursoEscolar = StructuralObject.SetValidValue(value, True, "CursoEscolar")
            ReportPropertyChanged("CursoEscolar")
        End Set
    End Property
    Private _CursoEscolar As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property LetraCursoEscolar() As String
        Get
            ' Same rules as CursoEscolar: an optional string, stored unchanged.
            Return _LetraCursoEscolar
        End Get
        Set(value As String)
            ReportPropertyChanging("LetraCursoEscolar")
            _LetraCursoEscolar = StructuralObject.SetValidValue(value, True, "LetraCursoEscolar")
            ReportPropertyChanged("LetraCursoEscolar")
        End Set
    End Property
    Private _LetraCursoEscolar As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNotaListeningAndSpeaking() As Nullable(Of Integer)
        Get
            ' Optional Integer. It is independent of the separate listening and speaking members
            ' further down, and nothing keeps them consistent.
            Return _idNotaListeningAndSpeaking
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaListeningAndSpeaking")
            _idNotaListeningAndSpeaking = StructuralObject.SetValidValue(value, "idNotaListeningAndSpeaking")
            ReportPropertyChanged("idNotaListeningAndSpeaking")
        End Set
    End Property
    Private _idNotaListeningAndSpeaking As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNotaWritingAndReading() As Nullable(Of Integer)
        Get
            ' Optional Integer, independent of idNotaWriting and idNotaReading. No rule in this
            ' class links the combined value to the individual ones.
            Return _idNotaWritingAndReading
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaWritingAndReading")
            _idNotaWritingAndReading = StructuralObject.SetValidValue(value, "idNotaWritingAndReading")
            ReportPropertyChanged("idNotaWritingAndReading")
        End Set
    End Property
    Private _idNotaWritingAndReading As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            ' Optional free text. Nothing and an empty string are both stored as given.
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFacturaTasasTrinity() As Nullable(Of Integer)
        Get
            ' Optional Integer, stored unchanged with a change report on every assignment.
            Return _idFacturaTasasTrinity
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFacturaTasasTrinity")
            _idFacturaTasasTrinity = StructuralObject.SetValidValue(value, "idFacturaTasasTrinity")
            ReportPropertyChanged("idFacturaTasasTrinity")
        End Set
    End Property
    Private _idFacturaTasasTrinity As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador() As Nullable(Of Integer)
        Get
            ' The class never fills this value itself. It holds whatever the caller assigns, or
            ' Nothing if no value has been assigned.
            Return _idUsuarioCreador
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioCreador")
            _idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property
    Private _idUsuarioCreador As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador() As Nullable(Of Integer)
        Get
            ' Like idUsuarioCreador, it is written only by callers, and no setter here updates it
            ' automatically when other properties change.
            Return _idUsuarioModificador
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNotaListening() As Nullable(Of Integer)
        Get
            ' One of four optional Integer members (listening, speaking, writing, reading). Each
            ' one is set and reported independently.
            Return _idNotaListening
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaListening")
            _idNotaListening = StructuralObject.SetValidValue(value, "idNotaListening")
            ReportPropertyChanged("idNotaListening")
        End Set
    End Property
    Private _idNotaListening As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNotaSpeaking() As Nullable(Of Integer)
        Get
            ' Independent optional Integer. Setting it does not touch idNotaListeningAndSpeaking.
            Return _idNotaSpeaking
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaSpeaking")
            _idNotaSpeaking = StructuralObject.SetValidValue(value, "idNotaSpeaking")
            ReportPropertyChanged("idNotaSpeaking")
        End Set
    End Property
    Private _idNotaSpeaking As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNotaWriting() As Nullable(Of Integer)
        Get
            ' Independent optional Integer. Setting it does not touch idNotaWritingAndReading.
            Return _idNotaWriting
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaWriting")
            _idNotaWriting = StructuralObject.SetValidValue(value, "idNotaWriting")
            ReportPropertyChanged("idNotaWriting")
        End Set
    End Property
    Private _idNotaWriting As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNotaReading() As Nullable(Of Integer)
        Get
            ' The last of the four separate optional Integers, with the same setter path as the
            ' others.
            Return _idNotaReading
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaReading")
            _idNotaReading = StructuralObject.SetValidValue(value, "idNotaReading")
            ReportPropertyChanged("idNotaReading")
        End Set
    End Property
    Private _idNotaReading As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idLibroEscolar() As Nullable(Of Integer)
        Get
            ' Optional Integer, stored as given.
            Return _idLibroEscolar
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idLibroEscolar")
            _idLibroEscolar = StructuralObject.SetValidValue(value, "idLibroEscolar")
            ReportPropertyChanged("idLibroEscolar")
        End Set
    End Property
    Private _idLibroEscolar As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ImporteReciboDomiciliado() As Nullable(Of Double)
        Get
            ' Optional Double amount, kept without rounding. Nothing means no amount is present.
            Return _ImporteReciboDomiciliado
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ImporteReciboDomiciliado")
            _ImporteReciboDomiciliado = StructuralObject.SetValidValue(value, "ImporteReciboDomiciliado")
            ReportPropertyChanged("ImporteReciboDomiciliado")
        End Set
    End Property
    Private _ImporteReciboDomiciliado As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CalificacionColegioTrimestre1() As Nullable(Of Double)
        Get
            ' One of three separate optional Doubles. No range is enforced, so values such as 11.5
            ' or -1 are stored as given.
            Return _CalificacionColegioTrimestre1
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("CalificacionColegioTrimestre1")
            _CalificacionColegioTrimestre1 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre1")
            ReportPropertyChanged("CalificacionColegioTrimestre1")
        End Set
    End Property
    Private _CalificacionColegioTrimestre1 As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CalificacionColegioTrimestre2() As Nullable(Of Double)
        Get
            ' Independent of the other two values. Setting it does not recompute or clear either
            ' of them.
            Return _CalificacionColegioTrimestre2
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("CalificacionColegioTrimestre2")
            _CalificacionColegioTrimestre2 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre2")
            ReportPropertyChanged("CalificacionColegioTrimestre2")
        End Set
    End Property
    Private _CalificacionColegioTrimestre2 As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CalificacionColegioTrimestre3() As Nullable(Of Double)
        Get
            ' The third independent value, with the same nullable Double rules as the other two.
            Return _CalificacionColegioTrimestre3
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("CalificacionColegioTrimestre3")
            _CalificacionColegioTrimestre3 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre3")
            ReportPropertyChanged("CalificacionColegioTrimestre3")
        End Set
    End Property
    Private _CalificacionColegioTrimestre3 As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ProfesionPadre() As String
        Get
            ' Optional string. The True argument to SetValidValue permits Nothing.
            Return _ProfesionPadre
        End Get
        Set(value As String)
            ReportPropertyChanging("ProfesionPadre")
            _ProfesionPadre = StructuralObject.SetValidValue(value, True, "ProfesionPadre")
            ReportPropertyChanged("ProfesionPadre")
        End Set
    End Property
    Private _ProfesionPadre As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ProfesionMadre() As String
        Get
            ' Same rules as ProfesionPadre: stored unchanged, with Nothing allowed.
            Return _ProfesionMadre
        End Get
        Set(value As String)
            ReportPropertyChanging("ProfesionMadre")
            _ProfesionMadre = StructuralObject.SetValidValue(value, True, "ProfesionMadre")
            ReportPropertyChanged("ProfesionMadre")
        End Set
    End Property
    Private _ProfesionMadre As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RequiereTransporte() As Boolean
        Get
            ' Third Boolean key member. It defaults to False, and changing it on an instance
            ' changes that instance's entity key.
            Return _RequiereTransporte
        End Get
        Set(value As Boolean)
            ' Equal values skip the notification pair, the same as for the other key members.
            If (_RequiereTransporte <> value) Then
                ReportPropertyChanging("RequiereTransporte")
                _RequiereTransporte = StructuralObject.SetValidValue(value, "RequiereTransporte")
                ReportPropertyChanged("RequiereTransporte")
            End If
        End Set
    End Property
    Private _RequiereTransporte As Boolean

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RequiereComedor() As Boolean
        Get
            ' Fourth Boolean key member, completing the five-part key with idmatricula and the
            ' three other Booleans.
            Return _RequiereComedor
        End Get
        Set(value As Boolean)
            ' On a fresh instance the field is False, so assigning True is the only assignment
            ' that reports a change here.
            If (_RequiereComedor <> value) Then
                ReportPropertyChanging("RequiereComedor")
                _RequiereComedor = StructuralObject.SetValidValue(value, "RequiereComedor")
                ReportPropertyChanged("RequiereComedor")
            End If
        End Set
    End Property
    Private _RequiereComedor As Boolean

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HorarioNoDisponible() As String
        Get
            ' Optional free text, stored as given, with Nothing allowed by the True argument
            ' below.
            Return _HorarioNoDisponible
        End Get
        Set(value As String)
            ReportPropertyChanging("HorarioNoDisponible")
            _HorarioNoDisponible = StructuralObject.SetValidValue(value, True, "HorarioNoDisponible")
            ReportPropertyChanged("HorarioNoDisponible")
        End Set
    End Property
    Private _HorarioNoDisponible As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idmatcur() As Nullable(Of Long)
        Get
            ' The only Long-valued property, so it can hold values beyond the Integer range, such
            ' as 3000000000. Nothing means no value.
            Return _idmatcur
        End Get
        Set(value As Nullable(Of Long))
            ' Reports the change on every assignment, including when the same Long is assigned
            ' again.
            ReportPropertyChanging("idmatcur")
            _idmatcur = StructuralObject.SetValidValue(value, "idmatcur")
            ReportPropertyChanged("idmatcur")
        End Set
    End Property
    ''' <summary>
    ''' Backing field read and written only through the idmatcur property. It is Nothing on a new
    ''' instance until that property is set.
    ''' </summary>
    Private _idmatcur As Nullable(Of Long)

#End Region

End Class
