' Defines the Entity Framework entity type evaluacionespersonalizadas of calnoriaModel, tracked
' through EntityObject. Scalar setters report changing, validate, store and report changed, and
' navigation properties read and write through the RelationshipManager. Besides its class, teacher
' and scalar columns, the entity links to collections of conceptosaevaluar,
' per-student-and-concept grades and per-student observations. The read-only
' CalificacionesPorAlumnos property joins those collections with the class's active enrolments to
' build one CalificacionPorAlumno row per student, with one PruebasAcertadas column per concept in
' collection order.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="evaluacionespersonalizadas")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class evaluacionespersonalizadas
    Inherits EntityObject

    ''' <summary>
    ''' Key field; the factory below sets it, and the other fields start as Nothing.
    ''' </summary>
    Private _idEvaluacion As Integer
    Private _Fecha As Nullable(Of DateTime)
    Private _idProfesor As Nullable(Of Integer)
    Private _idClase As Nullable(Of Integer)
    Private _Descripcion As String

    ''' <summary>
    ''' Sets only the key. When passed 0, the setter's equality check leaves the default untouched
    ''' and raises no notifications.
    ''' </summary>
    Public Shared Function Createevaluacionespersonalizadas(ByVal idEvaluacion As Integer) As evaluacionespersonalizadas
        Dim evaluacion As evaluacionespersonalizadas = New evaluacionespersonalizadas
        evaluacion.idEvaluacion = idEvaluacion
        Return evaluacion
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEvaluacion() As Integer
        Get
            Return _idEvaluacion
        End Get
        Set(ByVal value As Integer)
            ' Compares first so that assigning the same key raises no change events; the other
            ' setters in this class report unconditionally.
            If Not (_idEvaluacion = value) Then
                ReportPropertyChanging("idEvaluacion")
                _idEvaluacion = StructuralObject.SetValidValue(value, "idEvaluacion")
                ReportPropertyChanged("idEvaluacion")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Nullable(Of DateTime)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idClase() As Nullable(Of Integer)
        Get
            Return _idClase
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idClase")
            _idClase = StructuralObject.SetValidValue(value, "idClase")
            ReportPropertyChanged("idClase")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            ' Passing True makes Descripcion accept Nothing instead of throwing.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesporalumnoyconcepto_evaluacion", "calificacionesporalumnoyconcepto")>
    Public Property calificacionesporalumnoyconcepto() As EntityCollection(Of calificacionesporalumnoyconcepto)
        Get
            ' Grades for this evaluation; CalificacionesPorAlumnos searches this collection by
            ' idAlumnoClase and idConceptoAEvaluar.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificacionesporalumnoyconcepto)("calnoriaModel.calificacionesporalumnoyconcepto_evaluacion", "calificacionesporalumnoyconcepto")
        End Get
        Set(ByVal value As EntityCollection(Of calificacionesporalumnoyconcepto))
            ' Nothing is ignored, so this setter cannot replace the collection with an empty
            ' reference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificacionesporalumnoyconcepto)("calnoriaModel.calificacionesporalumnoyconcepto_evaluacion", "calificacionesporalumnoyconcepto", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "evaluacionespersonalizadas_clases", "clases")>
    Public Property clases() As clases
        Get
            ' CalificacionesPorAlumnos reads this reference and its alumnosclases whenever idClase
            ' has a value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.evaluacionespersonalizadas_clases", "clases").Value
        End Get
        Set(ByVal value As clases)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.evaluacionespersonalizadas_clases", "clases").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.evaluacionespersonalizadas_clases", "clases")
        End Get
        Set(ByVal value As EntityReference(Of clases))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.evaluacionespersonalizadas_clases", "clases", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "conceptosaevaluar_evaluacionespersonalizadas", "conceptosaevaluar")>
    Public Property conceptosaevaluar() As EntityCollection(Of conceptosaevaluar)
        Get
            ' The position of each concept in this collection decides which PruebasAcertadas
            ' column of CalificacionPorAlumno receives its grade, so reordering the collection
            ' moves grades between columns.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of conceptosaevaluar)("calnoriaModel.conceptosaevaluar_evaluacionespersonalizadas", "conceptosaevaluar")
        End Get
        Set(ByVal value As EntityCollection(Of conceptosaevaluar))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of conceptosaevaluar)("calnoriaModel.conceptosaevaluar_evaluacionespersonalizadas", "conceptosaevaluar", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "evaluacionespersonalizadas_profesor", "profesores")>
    Public Property profesores() As profesores
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.evaluacionespersonalizadas_profesor", "profesores").Value
        End Get
        Set(ByVal value As profesores)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.evaluacionespersonalizadas_profesor", "profesores").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.evaluacionespersonalizadas_profesor", "profesores")
        End Get
        Set(ByVal value As EntityReference(Of profesores))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.evaluacionespersonalizadas_profesor", "profesores", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "observaciones_evaluacionespersonalizadas", "observacionesevaluacionespersonalizadas")>
    Public Property observacionesevaluacionespersonalizadas() As EntityCollection(Of observacionesevaluacionespersonalizadas)
        Get
            ' Observations matched by idAlumnoClase; CalificacionesPorAlumnos uses only the first
            ' match for each student.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of observacionesevaluacionespersonalizadas)("calnoriaModel.observaciones_evaluacionespersonalizadas", "observacionesevaluacionespersonalizadas")
        End Get
        Set(ByVal value As EntityCollection(Of observacionesevaluacionespersonalizadas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of observacionesevaluacionespersonalizadas)("calnoriaModel.observaciones_evaluacionespersonalizadas", "observacionesevaluacionespersonalizadas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Rebuilt on every read and not mapped to a column: each call walks the related collections
    ''' again and returns a new list.
    ''' </summary>
    Public ReadOnly Property CalificacionesPorAlumnos As List(Of CalificacionPorAlumno)
        Get
            Dim listaCalificacionesPorAlumnos As New List(Of CalificacionPorAlumno)
            ' Without an idClase the result is an empty list. The check is on the id, not on the
            ' reference, so Me.clases is expected to return the class whenever idClase has a
            ' value; if it returns Nothing, the next line fails.
            If Me.idClase IsNot Nothing Then
                ' Only enrolments whose FechaBaja is Nothing are listed, and the row order follows
                ' alumnosclases.
                For Each alumnoClase In Me.clases.alumnosclases.Where(Function(X) X.FechaBaja Is Nothing)
                    Dim calificacionAlumno As New CalificacionPorAlumno
                    calificacionAlumno.idAlumnoClase = alumnoClase.idalumnoclase
                    calificacionAlumno.Alumno = alumnoClase.alumnos
                    ' Concept number i maps to property "PruebasAcertadas" + i and uses concept i
                    ' - 1 of the zero-based collection. With three concepts, the loop fills
                    ' PruebasAcertadas1 to PruebasAcertadas3; with none, it does not run.
                    ' CalificacionPorAlumno must declare a property for every number reached,
                    ' because GetProperty returns Nothing for a missing name and SetValue then
                    ' fails.
                    For i = 1 To Me.conceptosaevaluar.Count
                        ' Any followed by First scans the grades twice, and And evaluates both
                        ' comparisons. If several grades share the same student and concept, First
                        ' takes the earliest in collection order.
                        If (Me.calificacionesporalumnoyconcepto.Any(Function(x) x.idAlumnoClase = alumnoClase.idalumnoclase And x.idConceptoAEvaluar = Me.conceptosaevaluar(i - 1).idConceptoAEvaluar)) Then
                            calificacionAlumno.GetType().GetProperty("PruebasAcertadas" + i.ToString()).SetValue(calificacionAlumno, Me.calificacionesporalumnoyconcepto.First(Function(x) x.idAlumnoClase = alumnoClase.idalumnoclase And x.idConceptoAEvaluar = Me.conceptosaevaluar(i - 1).idConceptoAEvaluar).PruebasCorrectas)
                        Else
                            ' When this student has no grade for this concept, the column is left
                            ' as Nothing rather than zero.
                            calificacionAlumno.GetType().GetProperty("PruebasAcertadas" + i.ToString()).SetValue(calificacionAlumno, Nothing)
                        End If
                    Next
                    ' Observations follow the same first-match rule; a student without one gets an
                    ' empty string, not Nothing.
                    If (Me.observacionesevaluacionespersonalizadas.Any(Function(x) x.idAlumnoClase = alumnoClase.idalumnoclase)) Then
                        calificacionAlumno.Observaciones = Me.observacionesevaluacionespersonalizadas.First(Function(x) x.idAlumnoClase = alumnoClase.idalumnoclase).Observaciones
                    Else
                        calificacionAlumno.Observaciones = ""
                    End If
                    ' The absence total comes from the enrolment, not from this evaluation.
                    calificacionAlumno.FaltasAsistencia = alumnoClase.TotalFaltasAsistencia
                    ' Back reference, so each row can reach this evaluation.
                    calificacionAlumno.Evaluacion = Me
                    ' Every grade of this student for this evaluation, across all concepts,
                    ' gathered into a new list.
                    calificacionAlumno.Calificaciones = Me.calificacionesporalumnoyconcepto.Where(Function(x) x.idAlumnoClase = alumnoClase.idalumnoclase).ToList
                    listaCalificacionesPorAlumnos.Add(calificacionAlumno)
                Next
            End If
            Return listaCalificacionesPorAlumnos
        End Get
    End Property

End Class
