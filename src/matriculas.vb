' Defines the persistence entity for one enrolment row. Each mapped column is kept in a private
' field behind a property that reports changes to Entity Framework. Each related record is reached
' through the relationship manager by association and role name. Creatematriculas builds a
' detached instance with the key and the four non-nullable flags filled in. The read-only members
' at the end derive the current class, billed and pending amounts, absence counts, display texts
' and next year's class by walking the related collections and references. They therefore depend
' on those relations being populated when they are read.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity Framework entity type matriculas of calnoriaModel, tracked through EntityObject. Every
''' mapped setter must report the change before and after writing its field, or the change tracker
''' misses it. DataContract with IsReference keeps object identity when serialized. That lets cycles
''' such as enrolment to class row and back to enrolment serialize without endless recursion.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="calnoriaModel", Name:="matriculas")>
<DataContract(IsReference:=True)>
Public Class matriculas
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key. Only the idmatricula setter writes it, and that is the one
    ''' scalar setter that compares the new value with the old one before reporting.
    ''' </summary>
    Private _idmatricula As Integer
    ''' <summary>
    ''' Nullable fields such as this one start as Nothing on a new instance. Creatematriculas leaves
    ''' every one of them unset.
    ''' </summary>
    Private _Fecha As Nullable(Of DateTime)
    Private _idAlumno As Nullable(Of Integer)
    Private _idCurso As Nullable(Of Integer)
    Private _idFacturaMatricula As Nullable(Of Integer)
    Private _ImporteMatriculaEspecial As Nullable(Of Double)
    Private _PrecioCursoEspecial As Nullable(Of Double)
    Private _FechaBaja As Nullable(Of DateTime)
    Private _idCausaBaja As Nullable(Of Integer)
    Private _idConvocatoriaTrinity As Nullable(Of Integer)
    ''' <summary>
    ''' String fields hold Nothing until assigned. Their setters pass isNullable True, so Nothing is
    ''' stored rather than rejected.
    ''' </summary>
    Private _ReferenciaTrinity As String
    Private _PrecioTrinity As Nullable(Of Double)
    Private _idNivelTrinity As Nullable(Of Integer)
    ''' <summary>
    ''' The Boolean fields are not nullable in the model and default to False. Creatematriculas is
    ''' the only member here that fills all four in one call.
    ''' </summary>
    Private _RealizaExamenOral As Boolean
    Private _RealizaExamenEscrito As Boolean
    Private _idCentroEstudios As Nullable(Of Integer)
    Private _CursoEscolar As String
    Private _LetraCursoEscolar As String
    Private _idNotaListeningAndSpeaking As Nullable(Of Integer)
    Private _idNotaWritingAndReading As Nullable(Of Integer)
    Private _Observaciones As String
    Private _idFacturaTasasTrinity As Nullable(Of Integer)
    Private _idUsuarioCreador As Nullable(Of Integer)
    Private _idUsuarioModificador As Nullable(Of Integer)
    Private _idNotaListening As Nullable(Of Integer)
    Private _idNotaSpeaking As Nullable(Of Integer)
    Private _idNotaWriting As Nullable(Of Integer)
    Private _idNotaReading As Nullable(Of Integer)
    Private _idLibroEscolar As Nullable(Of Integer)
    Private _ImporteReciboDomiciliado As Nullable(Of Double)
    ''' <summary>
    ''' The three term grades are separate Nullable Double fields, so an unset term stays Nothing
    ''' rather than reading as 0. No member in this class combines them.
    ''' </summary>
    Private _CalificacionColegioTrimestre1 As Nullable(Of Double)
    Private _CalificacionColegioTrimestre2 As Nullable(Of Double)
    Private _CalificacionColegioTrimestre3 As Nullable(Of Double)
    Private _ProfesionPadre As String
    Private _ProfesionMadre As String
    Private _idLugar As Nullable(Of Integer)
    Private _RequiereTransporte As Boolean
    Private _HorarioNoDisponible As String
    Private _RequiereComedor As Boolean

    ''' <summary>
    ''' Assigns through the properties rather than the fields, so every value goes through change
    ''' reporting. With idmatricula 0 the key setter finds the field already 0 and reports nothing.
    ''' Nullable columns and all relations stay empty, and nothing here adds the new object to a
    ''' context.
    ''' </summary>
    Public Shared Function Creatematriculas(idmatricula As Integer, realizaExamenOral As Boolean, realizaExamenEscrito As Boolean, requiereTransporte As Boolean, requiereComedor As Boolean) As matriculas
        Dim nuevaMatricula As matriculas = New matriculas()
        nuevaMatricula.idmatricula = idmatricula
        nuevaMatricula.RealizaExamenOral = realizaExamenOral
        nuevaMatricula.RealizaExamenEscrito = realizaExamenEscrito
        nuevaMatricula.RequiereTransporte = requiereTransporte
        nuevaMatricula.RequiereComedor = requiereComedor
        Return nuevaMatricula
    End Function

    ''' <summary>
    ''' Entity key, mapped with EntityKeyProperty True and IsNullable False.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idmatricula() As Integer
        Get
            Return _idmatricula
        End Get
        Set(value As Integer)
            ' The equality check skips both notifications when the value is unchanged: assigning 5
            ' over 5 raises nothing. Entity Framework does not let the key of an attached entity
            ' change, so set this before the object is attached.
            If Not (_idmatricula = value) Then
                ReportPropertyChanging("idmatricula")
                ' For a non-nullable Integer, SetValidValue returns the value as given. The
                ' property name is there only for error reporting.
                _idmatricula = StructuralObject.SetValidValue(value, "idmatricula")
                ReportPropertyChanged("idmatricula")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike idmatricula, this setter and every other scalar setter below report unconditionally.
    ''' Reassigning the same date still raises Changing and Changed.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Fecha() As Nullable(Of DateTime)
        Get
            Return _Fecha
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("Fecha")
            ' Nothing is accepted because the column is nullable, and assigning it clears the
            ' stored date.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    ''' <summary>
    ''' Plain number kept beside the alumnos navigation property. This setter writes only the number
    ''' and does not touch that reference itself.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAlumno() As Nullable(Of Integer)
        Get
            Return _idAlumno
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAlumno")
            _idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
        End Set
    End Property

    ''' <summary>
    ''' Same unconditional pattern. Nothing in this class checks the number against the cursos
    ''' reference.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCurso() As Nullable(Of Integer)
        Get
            Return _idCurso
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCurso")
            _idCurso = StructuralObject.SetValidValue(value, "idCurso")
            ReportPropertyChanged("idCurso")
        End Set
    End Property

    ''' <summary>
    ''' An invoice id held as a bare number. The invoice objects are reached through facturas,
    ''' facturas1 and facturas2, and this setter updates none of them.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idFacturaMatricula() As Nullable(Of Integer)
        Get
            Return _idFacturaMatricula
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFacturaMatricula")
            _idFacturaMatricula = StructuralObject.SetValidValue(value, "idFacturaMatricula")
            ReportPropertyChanged("idFacturaMatricula")
        End Set
    End Property

    ''' <summary>
    ''' Double amount with no range or rounding check, so negative values pass straight into the
    ''' field.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ImporteMatriculaEspecial() As Nullable(Of Double)
        Get
            Return _ImporteMatriculaEspecial
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ImporteMatriculaEspecial")
            _ImporteMatriculaEspecial = StructuralObject.SetValidValue(value, "ImporteMatriculaEspecial")
            ReportPropertyChanged("ImporteMatriculaEspecial")
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of ImporteMatriculaEspecial. No member here reads either price to
    ''' compute a total.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PrecioCursoEspecial() As Nullable(Of Double)
        Get
            Return _PrecioCursoEspecial
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PrecioCursoEspecial")
            _PrecioCursoEspecial = StructuralObject.SetValidValue(value, "PrecioCursoEspecial")
            ReportPropertyChanged("PrecioCursoEspecial")
        End Set
    End Property

    ''' <summary>
    ''' Kept separate from Fecha, and nothing here checks the order of the two dates. UltimaClase
    ''' and ClaseAnnoSiguiente test FechaBaja on the class rows, not this field.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    ''' <summary>
    ''' Nullable id with no lookup here. Nothing in the class reads it back.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCausaBaja() As Nullable(Of Integer)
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
    ''' ClaseAnnoSiguiente reads the convocatoriastrinity navigation object, not this number, so its
    ''' result follows the related object.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idConvocatoriaTrinity() As Nullable(Of Integer)
        Get
            Return _idConvocatoriaTrinity
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idConvocatoriaTrinity")
            _idConvocatoriaTrinity = StructuralObject.SetValidValue(value, "idConvocatoriaTrinity")
            ReportPropertyChanged("idConvocatoriaTrinity")
        End Set
    End Property

    ''' <summary>
    ''' Free-text reference mapped as a nullable string.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ReferenciaTrinity() As String
        Get
            Return _ReferenciaTrinity
        End Get
        Set(value As String)
            ReportPropertyChanging("ReferenciaTrinity")
            ' The True argument is isNullable, which lets SetValidValue accept Nothing. With False
            ' it would throw on Nothing.
            _ReferenciaTrinity = StructuralObject.SetValidValue(value, True, "ReferenciaTrinity")
            ReportPropertyChanged("ReferenciaTrinity")
        End Set
    End Property

    ''' <summary>
    ''' Double price stored as given. No member in this class uses it in a calculation.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PrecioTrinity() As Nullable(Of Double)
        Get
            Return _PrecioTrinity
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PrecioTrinity")
            _PrecioTrinity = StructuralObject.SetValidValue(value, "PrecioTrinity")
            ReportPropertyChanged("PrecioTrinity")
        End Set
    End Property

    ''' <summary>
    ''' Number kept alongside the nivelestrinity reference. Neither setter updates the other.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idNivelTrinity() As Nullable(Of Integer)
        Get
            Return _idNivelTrinity
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNivelTrinity")
            _idNivelTrinity = StructuralObject.SetValidValue(value, "idNivelTrinity")
            ReportPropertyChanged("idNivelTrinity")
        End Set
    End Property

    ''' <summary>
    ''' IsNullable False here matches the Boolean type, which cannot hold Nothing.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property RealizaExamenOral() As Boolean
        Get
            Return _RealizaExamenOral
        End Get
        Set(value As Boolean)
            ' For a Boolean, SetValidValue returns the value unchanged.
            ReportPropertyChanging("RealizaExamenOral")
            _RealizaExamenOral = StructuralObject.SetValidValue(value, "RealizaExamenOral")
            ReportPropertyChanged("RealizaExamenOral")
        End Set
    End Property

    ''' <summary>
    ''' Independent of RealizaExamenOral, so both flags, one, or neither can be True.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property RealizaExamenEscrito() As Boolean
        Get
            Return _RealizaExamenEscrito
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("RealizaExamenEscrito")
            _RealizaExamenEscrito = StructuralObject.SetValidValue(value, "RealizaExamenEscrito")
            ReportPropertyChanged("RealizaExamenEscrito")
        End Set
    End Property

    ''' <summary>
    ''' Number held next to the centrosescolares reference, which uses association
    ''' matriculas_centrosestudios.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCentroEstudios() As Nullable(Of Integer)
        Get
            Return _idCentroEstudios
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCentroEstudios")
            _idCentroEstudios = StructuralObject.SetValidValue(value, "idCentroEstudios")
            ReportPropertyChanged("idCentroEstudios")
        End Set
    End Property

    ''' <summary>
    ''' Free text with no format check here. ClaseAnnoSiguiente builds its year strings from the
    ''' convocatoria instead of reading this value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    ''' <summary>
    ''' Stored as a String with no length check in this setter.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    ''' <summary>
    ''' Kept beside idNotaListening, idNotaSpeaking, idNotaWriting and idNotaReading. No setter here
    ''' keeps these ids consistent with one another.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idNotaListeningAndSpeaking() As Nullable(Of Integer)
        Get
            Return _idNotaListeningAndSpeaking
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaListeningAndSpeaking")
            _idNotaListeningAndSpeaking = StructuralObject.SetValidValue(value, "idNotaListeningAndSpeaking")
            ReportPropertyChanged("idNotaListeningAndSpeaking")
        End Set
    End Property

    ''' <summary>
    ''' Same unconditional reporting as the other id setters. It has no link to the enumeraciones
    ''' references in code shown here.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idNotaWritingAndReading() As Nullable(Of Integer)
        Get
            Return _idNotaWritingAndReading
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaWritingAndReading")
            _idNotaWritingAndReading = StructuralObject.SetValidValue(value, "idNotaWritingAndReading")
            ReportPropertyChanged("idNotaWritingAndReading")
        End Set
    End Property

    ''' <summary>
    ''' Nullable string with no length limit enforced in this class.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    ''' <summary>
    ''' The invoice object for association matriculas_facturastasas is facturas2. This number is
    ''' stored separately from it.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idFacturaTasasTrinity() As Nullable(Of Integer)
        Get
            Return _idFacturaTasasTrinity
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFacturaTasasTrinity")
            _idFacturaTasasTrinity = StructuralObject.SetValidValue(value, "idFacturaTasasTrinity")
            ReportPropertyChanged("idFacturaTasasTrinity")
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class fills it in automatically, so it holds whatever the caller assigns.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioCreador() As Nullable(Of Integer)
        Get
            Return _idUsuarioCreador
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioCreador")
            _idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from idUsuarioCreador. The matching objects are usuarios and usuarios1.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioModificador() As Nullable(Of Integer)
        Get
            Return _idUsuarioModificador
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property

    ''' <summary>
    ''' One of four single-skill ids. Each is written on its own, and none is derived from another.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idNotaListening() As Nullable(Of Integer)
        Get
            Return _idNotaListening
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaListening")
            _idNotaListening = StructuralObject.SetValidValue(value, "idNotaListening")
            ReportPropertyChanged("idNotaListening")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idNotaSpeaking() As Nullable(Of Integer)
        Get
            Return _idNotaSpeaking
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaSpeaking")
            _idNotaSpeaking = StructuralObject.SetValidValue(value, "idNotaSpeaking")
            ReportPropertyChanged("idNotaSpeaking")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idNotaWriting() As Nullable(Of Integer)
        Get
            Return _idNotaWriting
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaWriting")
            _idNotaWriting = StructuralObject.SetValidValue(value, "idNotaWriting")
            ReportPropertyChanged("idNotaWriting")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idNotaReading() As Nullable(Of Integer)
        Get
            Return _idNotaReading
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNotaReading")
            _idNotaReading = StructuralObject.SetValidValue(value, "idNotaReading")
            ReportPropertyChanged("idNotaReading")
        End Set
    End Property

    ''' <summary>
    ''' LibroEscolar checks this value for Nothing before reading libros.Titulo.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idLibroEscolar() As Nullable(Of Integer)
        Get
            Return _idLibroEscolar
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idLibroEscolar")
            _idLibroEscolar = StructuralObject.SetValidValue(value, "idLibroEscolar")
            ReportPropertyChanged("idLibroEscolar")
        End Set
    End Property

    ''' <summary>
    ''' Double amount stored as given. It is not part of ImporteFacturado or ImportePendiente.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ImporteReciboDomiciliado() As Nullable(Of Double)
        Get
            Return _ImporteReciboDomiciliado
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ImporteReciboDomiciliado")
            _ImporteReciboDomiciliado = StructuralObject.SetValidValue(value, "ImporteReciboDomiciliado")
            ReportPropertyChanged("ImporteReciboDomiciliado")
        End Set
    End Property

    ''' <summary>
    ''' A grade for one term. The setter places no bound on the Double.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CalificacionColegioTrimestre1() As Nullable(Of Double)
        Get
            Return _CalificacionColegioTrimestre1
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("CalificacionColegioTrimestre1")
            _CalificacionColegioTrimestre1 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre1")
            ReportPropertyChanged("CalificacionColegioTrimestre1")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CalificacionColegioTrimestre2() As Nullable(Of Double)
        Get
            Return _CalificacionColegioTrimestre2
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("CalificacionColegioTrimestre2")
            _CalificacionColegioTrimestre2 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre2")
            ReportPropertyChanged("CalificacionColegioTrimestre2")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CalificacionColegioTrimestre3() As Nullable(Of Double)
        Get
            Return _CalificacionColegioTrimestre3
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("CalificacionColegioTrimestre3")
            _CalificacionColegioTrimestre3 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre3")
            ReportPropertyChanged("CalificacionColegioTrimestre3")
        End Set
    End Property

    ''' <summary>
    ''' Nullable free text, written with isNullable True like the other string columns.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    ''' <summary>
    ''' Lugar checks this value for Nothing before reading enumeraciones5.Descripcion.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idLugar() As Nullable(Of Integer)
        Get
            Return _idLugar
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idLugar")
            _idLugar = StructuralObject.SetValidValue(value, "idLugar")
            ReportPropertyChanged("idLugar")
        End Set
    End Property

    ''' <summary>
    ''' Required column that Creatematriculas always sets.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property RequiereTransporte() As Boolean
        Get
            Return _RequiereTransporte
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("RequiereTransporte")
            _RequiereTransporte = StructuralObject.SetValidValue(value, "RequiereTransporte")
            ReportPropertyChanged("RequiereTransporte")
        End Set
    End Property

    ''' <summary>
    ''' Free-text column. Nothing in this class parses it.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property HorarioNoDisponible() As String
        Get
            Return _HorarioNoDisponible
        End Get
        Set(value As String)
            ReportPropertyChanging("HorarioNoDisponible")
            _HorarioNoDisponible = StructuralObject.SetValidValue(value, True, "HorarioNoDisponible")
            ReportPropertyChanged("HorarioNoDisponible")
        End Set
    End Property

    ''' <summary>
    ''' Last of the four Boolean columns that Creatematriculas requires.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property RequiereComedor() As Boolean
        Get
            Return _RequiereComedor
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("RequiereComedor")
            _RequiereComedor = StructuralObject.SetValidValue(value, "RequiereComedor")
            ReportPropertyChanged("RequiereComedor")
        End Set
    End Property

    ''' <summary>
    ''' Single related student through association matriculas_alumnos. Reading gives Nothing when no
    ''' student is attached or the reference has not been loaded, and assigning Nothing removes the
    ''' relationship.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_alumnos", "alumnos")>
    Public Property alumnos() As alumnos
        Get
            ' The reference is found by association and role name on each access. A wrong string
            ' fails only at run time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.matriculas_alumnos", "alumnos").Value
        End Get
        Set(value As alumnos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.matriculas_alumnos", "alumnos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can check IsLoaded or call Load. Browsable
    ''' False hides it from property grids.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.matriculas_alumnos", "alumnos")
        End Get
        Set(value As EntityReference(Of alumnos))
            ' A Nothing value is ignored, which leaves the current reference in place.
            If value IsNot Nothing Then
                ' InitializeRelatedReference wires a reference built elsewhere, such as one
                ' restored by deserialization, into this entity's relationship manager.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.matriculas_alumnos", "alumnos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Live collection for association alumnosclases_matriculas. Adding or removing items changes
    ''' the relationship. UltimaClase and FaltasAsistencia read it.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "alumnosclases_matriculas", "alumnosclases")>
    Public Property alumnosclases() As EntityCollection(Of alumnosclases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_matriculas", "alumnosclases")
        End Get
        Set(value As EntityCollection(Of alumnosclases))
            ' Nothing is ignored. Otherwise the given collection is attached through
            ' InitializeRelatedCollection.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_matriculas", "alumnosclases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association string ape_matriculas differs from the property name. The lookup depends
    ''' only on the string, so that string must stay as the model names it.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "ape_matriculas", "alumnospreparacionesexamenes")>
    Public Property alumnospreparacionesexamenes() As EntityCollection(Of alumnospreparacionesexamenes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnospreparacionesexamenes)("calnoriaModel.ape_matriculas", "alumnospreparacionesexamenes")
        End Get
        Set(value As EntityCollection(Of alumnospreparacionesexamenes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnospreparacionesexamenes)("calnoriaModel.ape_matriculas", "alumnospreparacionesexamenes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection that NumeroRefuerzos and FaltasAsistenciaClasesRefuerzo count over.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "alumnosrefuerzos_matriculas", "alumnosrefuerzos")>
    Public Property alumnosrefuerzos() As EntityCollection(Of alumnosrefuerzos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosrefuerzos)("calnoriaModel.alumnosrefuerzos_matriculas", "alumnosrefuerzos")
        End Get
        Set(value As EntityCollection(Of alumnosrefuerzos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosrefuerzos)("calnoriaModel.alumnosrefuerzos_matriculas", "alumnosrefuerzos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property name differs from its association matriculas_centrosestudios. The role string
    ''' "centrosescolares" is what the lookup matches.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_centrosestudios", "centrosescolares")>
    Public Property centrosescolares() As centrosescolares
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.matriculas_centrosestudios", "centrosescolares").Value
        End Get
        Set(value As centrosescolares)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.matriculas_centrosestudios", "centrosescolares").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Raw reference for the school relation, with the same Nothing-ignoring setter as the other
    ''' Reference properties.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property centrosescolaresReference() As EntityReference(Of centrosescolares)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.matriculas_centrosestudios", "centrosescolares")
        End Get
        Set(value As EntityReference(Of centrosescolares))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosescolares)("calnoriaModel.matriculas_centrosestudios", "centrosescolares", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' ClaseAnnoSiguiente reads Anno and Mes from this value.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_convocatoriastrinity", "convocatoriastrinity")>
    Public Property convocatoriastrinity() As convocatoriastrinity
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of convocatoriastrinity)("calnoriaModel.matriculas_convocatoriastrinity", "convocatoriastrinity").Value
        End Get
        Set(value As convocatoriastrinity)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of convocatoriastrinity)("calnoriaModel.matriculas_convocatoriastrinity", "convocatoriastrinity").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Lets callers load the convocatoria explicitly before ClaseAnnoSiguiente is read.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property convocatoriastrinityReference() As EntityReference(Of convocatoriastrinity)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of convocatoriastrinity)("calnoriaModel.matriculas_convocatoriastrinity", "convocatoriastrinity")
        End Get
        Set(value As EntityReference(Of convocatoriastrinity))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of convocatoriastrinity)("calnoriaModel.matriculas_convocatoriastrinity", "convocatoriastrinity", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Course reached through association matriculas_cursos. It is separate from the idCurso number
    ''' above.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_cursos", "cursos")>
    Public Property cursos() As cursos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cursos)("calnoriaModel.matriculas_cursos", "cursos").Value
        End Get
        Set(value As cursos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cursos)("calnoriaModel.matriculas_cursos", "cursos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Raw reference for the course relation. Its setter ignores Nothing.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property cursosReference() As EntityReference(Of cursos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cursos)("calnoriaModel.matriculas_cursos", "cursos")
        End Get
        Set(value As EntityReference(Of cursos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cursos)("calnoriaModel.matriculas_cursos", "cursos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of seven properties of type enumeraciones. Each is bound to a different association
    ''' string, so each holds its own related row, and assigning one leaves the others unchanged.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_01_resultadolistening", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_01_resultadolistening", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_01_resultadolistening", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' The Reference variant returns the EntityReference for the same association string as
            ' enumeraciones.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_01_resultadolistening", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_01_resultadolistening", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Uses association matriculas_02_resultadooral, independent of enumeraciones.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_02_resultadooral", "enumeraciones")>
    Public Property enumeraciones1() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_02_resultadooral", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_02_resultadooral", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_02_resultadooral", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_02_resultadooral", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association string must match the model exactly as written here, or the lookup fails at
    ''' run time.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_03_resultadopeaking", "enumeraciones")>
    Public Property enumeraciones2() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_03_resultadopeaking", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_03_resultadopeaking", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones2Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_03_resultadopeaking", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_03_resultadopeaking", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Uses association matriculas_04_resultadoreading.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_04_resultadoreading", "enumeraciones")>
    Public Property enumeraciones3() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_04_resultadoreading", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_04_resultadoreading", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones3Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_04_resultadoreading", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_04_resultadoreading", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Uses association matriculas_05_resultadowriting.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_05_resultadowriting", "enumeraciones")>
    Public Property enumeraciones4() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_05_resultadowriting", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_05_resultadowriting", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones4Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_05_resultadowriting", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_05_resultadowriting", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Lugar reads Descripcion from this reference, so it must be loaded whenever idLugar is set.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_06_parada", "enumeraciones")>
    Public Property enumeraciones5() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_06_parada", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_06_parada", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones5Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_06_parada", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_06_parada", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Uses association matriculas_resultadoescrito, the seventh separate enumeraciones link.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_resultadoescrito", "enumeraciones")>
    Public Property enumeraciones6() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_resultadoescrito", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_resultadoescrito", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones6Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_resultadoescrito", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.matriculas_resultadoescrito", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection side of association facturas_matriculas. ImporteFacturado and ImportePendiente
    ''' sum over this collection only.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "facturas_matriculas", "facturas")>
    Public Property facturas() As EntityCollection(Of facturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturas)("calnoriaModel.facturas_matriculas", "facturas")
        End Get
        Set(value As EntityCollection(Of facturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturas)("calnoriaModel.facturas_matriculas", "facturas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single invoice through association matriculas_facturas. It is not included in the sums
    ''' below.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_facturas", "facturas")>
    Public Property facturas1() As facturas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.matriculas_facturas", "facturas").Value
        End Get
        Set(value As facturas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.matriculas_facturas", "facturas").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property facturas1Reference() As EntityReference(Of facturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.matriculas_facturas", "facturas")
        End Get
        Set(value As EntityReference(Of facturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturas)("calnoriaModel.matriculas_facturas", "facturas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single invoice through association matriculas_facturastasas. It is also left out of the
    ''' sums.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_facturastasas", "facturas")>
    Public Property facturas2() As facturas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.matriculas_facturastasas", "facturas").Value
        End Get
        Set(value As facturas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.matriculas_facturastasas", "facturas").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property facturas2Reference() As EntityReference(Of facturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.matriculas_facturastasas", "facturas")
        End Get
        Set(value As EntityReference(Of facturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturas)("calnoriaModel.matriculas_facturastasas", "facturas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' LibroEscolar reads Titulo from this reference.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_libros", "libros")>
    Public Property libros() As libros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.matriculas_libros", "libros").Value
        End Get
        Set(value As libros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.matriculas_libros", "libros").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property librosReference() As EntityReference(Of libros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.matriculas_libros", "libros")
        End Get
        Set(value As EntityReference(Of libros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of libros)("calnoriaModel.matriculas_libros", "libros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related user through association matriculas_creador.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_creador", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.matriculas_creador", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.matriculas_creador", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.matriculas_creador", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.matriculas_creador", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related user through association matriculas_modificador, kept apart from usuarios.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_modificador", "usuarios")>
    Public Property usuarios1() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.matriculas_modificador", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.matriculas_modificador", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.matriculas_modificador", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.matriculas_modificador", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related level through association matriculas_nivelestrinity.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_nivelestrinity", "nivelestrinity")>
    Public Property nivelestrinity() As nivelestrinity
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.matriculas_nivelestrinity", "nivelestrinity").Value
        End Get
        Set(value As nivelestrinity)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.matriculas_nivelestrinity", "nivelestrinity").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property nivelestrinityReference() As EntityReference(Of nivelestrinity)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.matriculas_nivelestrinity", "nivelestrinity")
        End Get
        Set(value As EntityReference(Of nivelestrinity))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of nivelestrinity)("calnoriaModel.matriculas_nivelestrinity", "nivelestrinity", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the class of the most recent active, non-reinforcement class row whose course
    ''' description lacks "SUMMER", or Nothing when there is none. It reads the alumnosclases rows
    ''' held when it is accessed.
    ''' </summary>
    Public ReadOnly Property UltimaClase As clases
        Get
            ' The Any guard exists because First throws on an empty sequence. With no qualifying
            ' row, the Else branch returns Nothing. Contains is case-sensitive, so a description
            ' holding "Summer" is not excluded. Each row's matriculas.cursos must be loaded for
            ' the description test to run.
            If alumnosclases.Any(Function(x) x.FechaBaja Is Nothing And x.ComoRefuerzo = False And x.matriculas.cursos.Descripcion.Contains("SUMMER") = False) Then
                ' OrderByDescending on FechaInscripcion and then First picks the latest enrolment
                ' in a class. For rows enrolled at times A < B, it returns B's clases. The sort is
                ' stable, so for equal dates the row that comes first in the collection wins.
                Return alumnosclases.Where(Function(x) x.ComoRefuerzo = False And x.FechaBaja Is Nothing And x.ComoRefuerzo = False And x.matriculas.cursos.Descripcion.Contains("SUMMER") = False).OrderByDescending(Function(x) x.FechaInscripcion).First.clases
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Sums Importe over the facturas collection. Invoices of 100 and 50.5 give 150.5, and an empty
    ''' collection gives 0.
    ''' </summary>
    Public ReadOnly Property ImporteFacturado As Double
        Get
            Return facturas.Sum(Function(x) x.Importe)
        End Get
    End Property
    ''' <summary>
    ''' Same sum over each invoice's ImportePendiente. Invoices with 30 and 0 pending give 30.
    ''' </summary>
    Public ReadOnly Property ImportePendiente As Double
        Get
            Return facturas.Sum(Function(x) x.ImportePendiente)
        End Get
    End Property

    ''' <summary>
    ''' SelectMany flattens the absence list of every class row, including dropped ones. Rows with
    ''' 3, 0 and 2 absences give 5. Reinforcement absences are counted separately.
    ''' </summary>
    Public ReadOnly Property FaltasAsistencia As Integer
        Get
            Return alumnosclases.SelectMany(Function(x) x.faltasasistencias).Count
        End Get
    End Property
    ''' <summary>
    ''' Counts every reinforcement row, with no filter on absence or drop status.
    ''' </summary>
    Public ReadOnly Property NumeroRefuerzos As Integer
        Get
            Return alumnosrefuerzos.Count
        End Get
    End Property
    ''' <summary>
    ''' Counts only rows where HaFaltado is True. Four rows with one marked absent give 1.
    ''' </summary>
    Public ReadOnly Property FaltasAsistenciaClasesRefuerzo As Integer
        Get
            Return alumnosrefuerzos.Where(Function(x) x.HaFaltado = True).Count
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string when idLugar is Nothing, never Nothing itself. Otherwise it returns
    ''' the related description.
    ''' </summary>
    Public ReadOnly Property Lugar As String
        Get
            If idLugar Is Nothing Then
                Return ""
            Else
                ' Depends on enumeraciones5 being loaded. A set id with an unloaded reference
                ' makes this member access fail.
                Return enumeraciones5.Descripcion
            End If
        End Get
    End Property
    ''' <summary>
    ''' Returns an empty string when idLibroEscolar is Nothing, otherwise the related book's Titulo.
    ''' </summary>
    Public ReadOnly Property LibroEscolar As String
        Get
            If idLibroEscolar Is Nothing Then
                Return ""
            Else
                ' Same precondition as Lugar: the libros reference must be loaded whenever the id
                ' is set.
                Return libros.Titulo
            End If
        End Get
    End Property

    ''' <summary>
    ''' Finds the class that the student of this enrolment has in the academic year after the exam
    ''' sitting, and returns its Descripcion, or "" when none matches. It searches all of the
    ''' student's class rows, not only those of this enrolment.
    ''' </summary>
    Public ReadOnly Property ClaseAnnoSiguiente As String
        Get
            Dim CursoAcademicoSiguiente As String
            Dim AnnoSiguiente As String
            ' Reads both navigation values once into locals, so the checks below reuse them. Both
            ' must be present, since Anno, Mes and alumnosclases are read from them directly.
            Dim Alumno = alumnos
            Dim ConvocatoriaTrinity = convocatoriastrinity
            ' Single-year form. Anno 2023 gives "2024".
            AnnoSiguiente = (ConvocatoriaTrinity.Anno + 1).ToString
            ' A month above 8 moves the range forward one year. Anno 2023 with Mes 10 gives
            ' "2024-2025", while Mes 6 gives "2023-2024".
            If ConvocatoriaTrinity.Mes > 8 Then
                CursoAcademicoSiguiente = (ConvocatoriaTrinity.Anno + 1).ToString & "-" & (ConvocatoriaTrinity.Anno + 2).ToString
            Else
                CursoAcademicoSiguiente = ConvocatoriaTrinity.Anno.ToString & "-" & (ConvocatoriaTrinity.Anno + 1).ToString
            End If
            ' A row qualifies when it is active, not a reinforcement, and its course's
            ' CursoAcademico equals either the range form or the single-year form. Each row's
            ' clases.cursos must be loaded. The Any check guards the Last call below from an empty
            ' sequence.
            If Alumno.alumnosclases.Any(Function(X) X.ComoRefuerzo = False And X.FechaBaja Is Nothing And (X.clases.cursos.CursoAcademico = CursoAcademicoSiguiente Or X.clases.cursos.CursoAcademico = AnnoSiguiente)) Then
                ' OrderBy FechaFin then Last picks the course that ends latest. For equal end
                ' dates, the stable sort makes the row that comes last in the collection win.
                Return Alumno.alumnosclases.Where(Function(X) X.FechaBaja Is Nothing And X.ComoRefuerzo = False And (X.clases.cursos.CursoAcademico = CursoAcademicoSiguiente Or X.clases.cursos.CursoAcademico = AnnoSiguiente)).OrderBy(Function(a) a.clases.cursos.FechaFin).Last.clases.Descripcion
            Else
                ' No qualifying class gives an empty string rather than Nothing.
                Return ""
            End If
        End Get
    End Property

End Class
