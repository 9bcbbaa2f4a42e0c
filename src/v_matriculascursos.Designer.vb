Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>  _
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="v_matriculascursos")>  _
<DataContractAttribute(IsReference:=true)>  _
Partial Public Class v_matriculascursos
    Inherits EntityObject
    
    '''<summary>
    '''Create a new v_matriculascursos object.
    '''</summary>
    '''<param name="idmatricula">Initial value of the idmatricula property.</param>
    '''<param name="realizaExamenOral">Initial value of the RealizaExamenOral property.</param>
    '''<param name="realizaExamenEscrito">Initial value of the RealizaExamenEscrito property.</param>
    '''<param name="requiereTransporte">Initial value of the RequiereTransporte property.</param>
    '''<param name="requiereComedor">Initial value of the RequiereComedor property.</param>
    Public Shared Function Createv_matriculascursos(ByVal idmatricula As Integer, ByVal realizaExamenOral As Boolean, ByVal realizaExamenEscrito As Boolean, ByVal requiereTransporte As Boolean, ByVal requiereComedor As Boolean) As v_matriculascursos
        Dim v_matriculascursos As New v_matriculascursos
        v_matriculascursos.idmatricula = idmatricula
        v_matriculascursos.RealizaExamenOral = realizaExamenOral
        v_matriculascursos.RealizaExamenEscrito = realizaExamenEscrito
        v_matriculascursos.RequiereTransporte = requiereTransporte
        v_matriculascursos.RequiereComedor = requiereComedor
        Return v_matriculascursos
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idmatricula() As Integer
        Get
            Return Me._idmatricula
        End Get
        Set
            If (Me._idmatricula <> value) Then
                Me.ReportPropertyChanging("idmatricula")
                Me._idmatricula = StructuralObject.SetValidValue(value, "idmatricula")
                Me.ReportPropertyChanged("idmatricula")
            End If
        End Set
    End Property
    Private _idmatricula As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idAlumno() As Nullable(Of Integer)
        Get
            Return Me._idAlumno
        End Get
        Set
            Me.ReportPropertyChanging("idAlumno")
            Me._idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            Me.ReportPropertyChanged("idAlumno")
        End Set
    End Property
    Private _idAlumno As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idCurso() As Nullable(Of Integer)
        Get
            Return Me._idCurso
        End Get
        Set
            Me.ReportPropertyChanging("idCurso")
            Me._idCurso = StructuralObject.SetValidValue(value, "idCurso")
            Me.ReportPropertyChanged("idCurso")
        End Set
    End Property
    Private _idCurso As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idFacturaMatricula() As Nullable(Of Integer)
        Get
            Return Me._idFacturaMatricula
        End Get
        Set
            Me.ReportPropertyChanging("idFacturaMatricula")
            Me._idFacturaMatricula = StructuralObject.SetValidValue(value, "idFacturaMatricula")
            Me.ReportPropertyChanged("idFacturaMatricula")
        End Set
    End Property
    Private _idFacturaMatricula As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ImporteMatriculaEspecial() As Nullable(Of Double)
        Get
            Return Me._ImporteMatriculaEspecial
        End Get
        Set
            Me.ReportPropertyChanging("ImporteMatriculaEspecial")
            Me._ImporteMatriculaEspecial = StructuralObject.SetValidValue(value, "ImporteMatriculaEspecial")
            Me.ReportPropertyChanged("ImporteMatriculaEspecial")
        End Set
    End Property
    Private _ImporteMatriculaEspecial As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property PrecioCursoEspecial() As Nullable(Of Double)
        Get
            Return Me._PrecioCursoEspecial
        End Get
        Set
            Me.ReportPropertyChanging("PrecioCursoEspecial")
            Me._PrecioCursoEspecial = StructuralObject.SetValidValue(value, "PrecioCursoEspecial")
            Me.ReportPropertyChanged("PrecioCursoEspecial")
        End Set
    End Property
    Private _PrecioCursoEspecial As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idCausaBaja() As Nullable(Of Integer)
        Get
            Return Me._idCausaBaja
        End Get
        Set
            Me.ReportPropertyChanging("idCausaBaja")
            Me._idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            Me.ReportPropertyChanged("idCausaBaja")
        End Set
    End Property
    Private _idCausaBaja As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idConvocatoriaTrinity() As Nullable(Of Integer)
        Get
            Return Me._idConvocatoriaTrinity
        End Get
        Set
            Me.ReportPropertyChanging("idConvocatoriaTrinity")
            Me._idConvocatoriaTrinity = StructuralObject.SetValidValue(value, "idConvocatoriaTrinity")
            Me.ReportPropertyChanged("idConvocatoriaTrinity")
        End Set
    End Property
    Private _idConvocatoriaTrinity As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ReferenciaTrinity() As String
        Get
            Return Me._ReferenciaTrinity
        End Get
        Set
            Me.ReportPropertyChanging("ReferenciaTrinity")
            Me._ReferenciaTrinity = StructuralObject.SetValidValue(value, true, "ReferenciaTrinity")
            Me.ReportPropertyChanged("ReferenciaTrinity")
        End Set
    End Property
    Private _ReferenciaTrinity As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property PrecioTrinity() As Nullable(Of Double)
        Get
            Return Me._PrecioTrinity
        End Get
        Set
            Me.ReportPropertyChanging("PrecioTrinity")
            Me._PrecioTrinity = StructuralObject.SetValidValue(value, "PrecioTrinity")
            Me.ReportPropertyChanged("PrecioTrinity")
        End Set
    End Property
    Private _PrecioTrinity As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idNivelTrinity() As Nullable(Of Integer)
        Get
            Return Me._idNivelTrinity
        End Get
        Set
            Me.ReportPropertyChanging("idNivelTrinity")
            Me._idNivelTrinity = StructuralObject.SetValidValue(value, "idNivelTrinity")
            Me.ReportPropertyChanged("idNivelTrinity")
        End Set
    End Property
    Private _idNivelTrinity As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property RealizaExamenOral() As Boolean
        Get
            Return Me._RealizaExamenOral
        End Get
        Set
            If (Me._RealizaExamenOral <> value) Then
                Me.ReportPropertyChanging("RealizaExamenOral")
                Me._RealizaExamenOral = StructuralObject.SetValidValue(value, "RealizaExamenOral")
                Me.ReportPropertyChanged("RealizaExamenOral")
            End If
        End Set
    End Property
    Private _RealizaExamenOral As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property RealizaExamenEscrito() As Boolean
        Get
            Return Me._RealizaExamenEscrito
        End Get
        Set
            If (Me._RealizaExamenEscrito <> value) Then
                Me.ReportPropertyChanging("RealizaExamenEscrito")
                Me._RealizaExamenEscrito = StructuralObject.SetValidValue(value, "RealizaExamenEscrito")
                Me.ReportPropertyChanged("RealizaExamenEscrito")
            End If
        End Set
    End Property
    Private _RealizaExamenEscrito As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idCentroEstudios() As Nullable(Of Integer)
        Get
            Return Me._idCentroEstudios
        End Get
        Set
            Me.ReportPropertyChanging("idCentroEstudios")
            Me._idCentroEstudios = StructuralObject.SetValidValue(value, "idCentroEstudios")
            Me.ReportPropertyChanged("idCentroEstudios")
        End Set
    End Property
    Private _idCentroEstudios As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CursoEscolar() As String
        Get
            Return Me._CursoEscolar
        End Get
        Set
            Me.ReportPropertyChanging("CursoEscolar")
            Me._CursoEscolar = StructuralObject.SetValidValue(value, true, "CursoEscolar")
            Me.ReportPropertyChanged("CursoEscolar")
        End Set
    End Property
    Private _CursoEscolar As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property LetraCursoEscolar() As String
        Get
            Return Me._LetraCursoEscolar
        End Get
        Set
            Me.ReportPropertyChanging("LetraCursoEscolar")
            Me._LetraCursoEscolar = StructuralObject.SetValidValue(value, true, "LetraCursoEscolar")
            Me.ReportPropertyChanged("LetraCursoEscolar")
        End Set
    End Property
    Private _LetraCursoEscolar As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idNotaListeningAndSpeaking() As Nullable(Of Integer)
        Get
            Return Me._idNotaListeningAndSpeaking
        End Get
        Set
            Me.ReportPropertyChanging("idNotaListeningAndSpeaking")
            Me._idNotaListeningAndSpeaking = StructuralObject.SetValidValue(value, "idNotaListeningAndSpeaking")
            Me.ReportPropertyChanged("idNotaListeningAndSpeaking")
        End Set
    End Property
    Private _idNotaListeningAndSpeaking As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idNotaWritingAndReading() As Nullable(Of Integer)
        Get
            Return Me._idNotaWritingAndReading
        End Get
        Set
            Me.ReportPropertyChanging("idNotaWritingAndReading")
            Me._idNotaWritingAndReading = StructuralObject.SetValidValue(value, "idNotaWritingAndReading")
            Me.ReportPropertyChanged("idNotaWritingAndReading")
        End Set
    End Property
    Private _idNotaWritingAndReading As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idFacturaTasasTrinity() As Nullable(Of Integer)
        Get
            Return Me._idFacturaTasasTrinity
        End Get
        Set
            Me.ReportPropertyChanging("idFacturaTasasTrinity")
            Me._idFacturaTasasTrinity = StructuralObject.SetValidValue(value, "idFacturaTasasTrinity")
            Me.ReportPropertyChanged("idFacturaTasasTrinity")
        End Set
    End Property
    Private _idFacturaTasasTrinity As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idUsuarioCreador() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioCreador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioCreador")
            Me._idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            Me.ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property
    Private _idUsuarioCreador As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idUsuarioModificador() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioModificador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioModificador")
            Me._idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            Me.ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idNotaListening() As Nullable(Of Integer)
        Get
            Return Me._idNotaListening
        End Get
        Set
            Me.ReportPropertyChanging("idNotaListening")
            Me._idNotaListening = StructuralObject.SetValidValue(value, "idNotaListening")
            Me.ReportPropertyChanged("idNotaListening")
        End Set
    End Property
    Private _idNotaListening As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idNotaSpeaking() As Nullable(Of Integer)
        Get
            Return Me._idNotaSpeaking
        End Get
        Set
            Me.ReportPropertyChanging("idNotaSpeaking")
            Me._idNotaSpeaking = StructuralObject.SetValidValue(value, "idNotaSpeaking")
            Me.ReportPropertyChanged("idNotaSpeaking")
        End Set
    End Property
    Private _idNotaSpeaking As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idNotaWriting() As Nullable(Of Integer)
        Get
            Return Me._idNotaWriting
        End Get
        Set
            Me.ReportPropertyChanging("idNotaWriting")
            Me._idNotaWriting = StructuralObject.SetValidValue(value, "idNotaWriting")
            Me.ReportPropertyChanged("idNotaWriting")
        End Set
    End Property
    Private _idNotaWriting As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idNotaReading() As Nullable(Of Integer)
        Get
            Return Me._idNotaReading
        End Get
        Set
            Me.ReportPropertyChanging("idNotaReading")
            Me._idNotaReading = StructuralObject.SetValidValue(value, "idNotaReading")
            Me.ReportPropertyChanged("idNotaReading")
        End Set
    End Property
    Private _idNotaReading As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idLibroEscolar() As Nullable(Of Integer)
        Get
            Return Me._idLibroEscolar
        End Get
        Set
            Me.ReportPropertyChanging("idLibroEscolar")
            Me._idLibroEscolar = StructuralObject.SetValidValue(value, "idLibroEscolar")
            Me.ReportPropertyChanged("idLibroEscolar")
        End Set
    End Property
    Private _idLibroEscolar As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ImporteReciboDomiciliado() As Nullable(Of Double)
        Get
            Return Me._ImporteReciboDomiciliado
        End Get
        Set
            Me.ReportPropertyChanging("ImporteReciboDomiciliado")
            Me._ImporteReciboDomiciliado = StructuralObject.SetValidValue(value, "ImporteReciboDomiciliado")
            Me.ReportPropertyChanged("ImporteReciboDomiciliado")
        End Set
    End Property
    Private _ImporteReciboDomiciliado As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CalificacionColegioTrimestre1() As Nullable(Of Double)
        Get
            Return Me._CalificacionColegioTrimestre1
        End Get
        Set
            Me.ReportPropertyChanging("CalificacionColegioTrimestre1")
            Me._CalificacionColegioTrimestre1 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre1")
            Me.ReportPropertyChanged("CalificacionColegioTrimestre1")
        End Set
    End Property
    Private _CalificacionColegioTrimestre1 As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CalificacionColegioTrimestre2() As Nullable(Of Double)
        Get
            Return Me._CalificacionColegioTrimestre2
        End Get
        Set
            Me.ReportPropertyChanging("CalificacionColegioTrimestre2")
            Me._CalificacionColegioTrimestre2 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre2")
            Me.ReportPropertyChanged("CalificacionColegioTrimestre2")
        End Set
    End Property
    Private _CalificacionColegioTrimestre2 As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CalificacionColegioTrimestre3() As Nullable(Of Double)
        Get
            Return Me._CalificacionColegioTrimestre3
        End Get
        Set
            Me.ReportPropertyChanging("CalificacionColegioTrimestre3")
            Me._CalificacionColegioTrimestre3 = StructuralObject.SetValidValue(value, "CalificacionColegioTrimestre3")
            Me.ReportPropertyChanged("CalificacionColegioTrimestre3")
        End Set
    End Property
    Private _CalificacionColegioTrimestre3 As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ProfesionPadre() As String
        Get
            Return Me._ProfesionPadre
        End Get
        Set
            Me.ReportPropertyChanging("ProfesionPadre")
            Me._ProfesionPadre = StructuralObject.SetValidValue(value, true, "ProfesionPadre")
            Me.ReportPropertyChanged("ProfesionPadre")
        End Set
    End Property
    Private _ProfesionPadre As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ProfesionMadre() As String
        Get
            Return Me._ProfesionMadre
        End Get
        Set
            Me.ReportPropertyChanging("ProfesionMadre")
            Me._ProfesionMadre = StructuralObject.SetValidValue(value, true, "ProfesionMadre")
            Me.ReportPropertyChanged("ProfesionMadre")
        End Set
    End Property
    Private _ProfesionMadre As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property RequiereTransporte() As Boolean
        Get
            Return Me._RequiereTransporte
        End Get
        Set
            If (Me._RequiereTransporte <> value) Then
                Me.ReportPropertyChanging("RequiereTransporte")
                Me._RequiereTransporte = StructuralObject.SetValidValue(value, "RequiereTransporte")
                Me.ReportPropertyChanged("RequiereTransporte")
            End If
        End Set
    End Property
    Private _RequiereTransporte As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property RequiereComedor() As Boolean
        Get
            Return Me._RequiereComedor
        End Get
        Set
            If (Me._RequiereComedor <> value) Then
                Me.ReportPropertyChanging("RequiereComedor")
                Me._RequiereComedor = StructuralObject.SetValidValue(value, "RequiereComedor")
                Me.ReportPropertyChanged("RequiereComedor")
            End If
        End Set
    End Property
    Private _RequiereComedor As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property HorarioNoDisponible() As String
        Get
            Return Me._HorarioNoDisponible
        End Get
        Set
            Me.ReportPropertyChanging("HorarioNoDisponible")
            Me._HorarioNoDisponible = StructuralObject.SetValidValue(value, true, "HorarioNoDisponible")
            Me.ReportPropertyChanged("HorarioNoDisponible")
        End Set
    End Property
    Private _HorarioNoDisponible As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idmatcur() As Nullable(Of Long)
        Get
            Return Me._idmatcur
        End Get
        Set
            Me.ReportPropertyChanging("idmatcur")
            Me._idmatcur = StructuralObject.SetValidValue(value, "idmatcur")
            Me.ReportPropertyChanged("idmatcur")
        End Set
    End Property
    Private _idmatcur As Nullable(Of Long)
    
End Class
