' Defines three Entity Framework entity classes of the calnoriaModel conceptual model: a student's
' grade on a unit objective, a student enrollment's score on an evaluated concept, and a grading
' record per unit. Each class is built by its static factory, which sets only the key, and is then
' filled through scalar properties. Every setter brackets its assignment with
' ReportPropertyChanging and ReportPropertyChanged so an attached ObjectContext can track the
' edit. Navigation properties delegate to the RelationshipManager with association and role
' strings that must match the model exactly. The per-unit class holds the collection end of the
' same association that the objective-grade class holds as a reference, so both sides share one
' relationship. The concept-score class adds a computed letter grade that reads its related
' concept.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Serializable and DataContract(IsReference:=True) let instances cross serialization boundaries;
''' IsReference preserves shared references and cycles through the navigation properties instead of
''' duplicating or looping. EdmEntityType binds the class to the entity named in the model.
''' </summary>
<Serializable(),
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="calificacionesobjetivosporalumno"),
 DataContractAttribute(IsReference:=True)>
Public Class calificacionesobjetivosporalumno
    Inherits EntityObject

    ''' <summary>
    ''' Only the key is set; all nullable scalars start as Nothing and no relationships exist. The
    ''' returned object is detached until it is added to a context.
    ''' </summary>
    Public Shared Function Createcalificacionesobjetivosporalumno(ByVal idCalifacacionObjetivo As Integer) As calificacionesobjetivosporalumno
        Dim nuevaCalificacion As calificacionesobjetivosporalumno = New calificacionesobjetivosporalumno()
        nuevaCalificacion.idCalifacacionObjetivo = idCalifacacionObjetivo
        Return nuevaCalificacion
    End Function

#Region "Primitive Properties"

    ''' <summary>
    ''' Entity key: non-nullable and marked EntityKeyProperty, so the context identifies the tracked
    ''' object by this value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property idCalifacacionObjetivo() As Integer
        Get
            Return Me._idCalifacacionObjetivo
        End Get
        Set(ByVal value As Integer)
            ' The change is reported only when the value actually differs. Assigning the same key
            ' again, for example during materialization or when copying values, then raises no
            ' change event for a key member, which EF rejects on tracked entities.
            If (Me._idCalifacacionObjetivo <> value) Then
                Me.ReportPropertyChanging("idCalifacacionObjetivo")
                ' For a non-nullable Integer, SetValidValue just hands back the value; it is kept
                ' so every setter follows the same path.
                Me._idCalifacacionObjetivo = StructuralObject.SetValidValue(value, "idCalifacacionObjetivo")
                Me.ReportPropertyChanged("idCalifacacionObjetivo")
            End If
        End Set
    End Property
    Private _idCalifacacionObjetivo As Integer

    ''' <summary>
    ''' Nullable integer matching IsNullable:=True in the model; Nothing is a valid stored value.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property idCalificacionPorUnidad() As Nullable(Of Integer)
        Get
            Return Me._idCalificacionPorUnidad
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Unlike the key setter, there is no equality guard, so assigning the current value
            ' still marks the property as modified on a tracked entity. Changing must come before
            ' the assignment so the original value is captured; Changed must come after it.
            Me.ReportPropertyChanging("idCalificacionPorUnidad")
            Me._idCalificacionPorUnidad = StructuralObject.SetValidValue(value, "idCalificacionPorUnidad")
            Me.ReportPropertyChanged("idCalificacionPorUnidad")
        End Set
    End Property
    Private _idCalificacionPorUnidad As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property idAlumno() As Nullable(Of Integer)
        Get
            Return Me._idAlumno
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idAlumno")
            Me._idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            Me.ReportPropertyChanged("idAlumno")
        End Set
    End Property
    Private _idAlumno As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property idObjetivo() As Nullable(Of Integer)
        Get
            Return Me._idObjetivo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idObjetivo")
            Me._idObjetivo = StructuralObject.SetValidValue(value, "idObjetivo")
            Me.ReportPropertyChanged("idObjetivo")
        End Set
    End Property
    Private _idObjetivo As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property Nota() As String
        Get
            Return Me._Nota
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Nota")
            ' The True argument is the isNullable flag, so Nothing passes. If it were False,
            ' SetValidValue would throw a ConstraintException on Nothing.
            Me._Nota = StructuralObject.SetValidValue(value, True, "Nota")
            Me.ReportPropertyChanged("Nota")
        End Set
    End Property
    Private _Nota As String

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Observaciones")
            ' Same nullable string handling as Nota: Nothing is accepted and stored as is.
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore stop XML and SOAP serializers from following the object graph.
    ''' DataMember keeps the link for data-contract serialization, where IsReference handles cycles.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesobjetivosporalumno_alumnos", "alumnos")>
    Public Property alumnos() As alumnos
        Get
            ' Returns the Value of the EntityReference for this association and role. It is
            ' Nothing when no student is related or the reference has not been loaded. The
            ' qualified association name and role must match the model, or the call fails at
            ' runtime.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.calificacionesobjetivosporalumno_alumnos", "alumnos").Value
        End Get
        Set(ByVal value As alumnos)
            ' Setting Value replaces the related student on this association, and the context
            ' fixes up the other end. Assigning Nothing removes the relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.calificacionesobjetivosporalumno_alumnos", "alumnos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself for loading, checking IsLoaded or reading the EntityKey.
    ''' Browsable(False) hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.calificacionesobjetivosporalumno_alumnos", "alumnos")
        End Get
        Set(ByVal value As EntityReference(Of alumnos))
            ' Only a non-null reference is handed to InitializeRelatedReference, which attaches an
            ' existing reference object, such as one rebuilt by deserialization. Assigning Nothing
            ' is ignored and the current reference stays in place.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.calificacionesobjetivosporalumno_alumnos", "alumnos", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Reference to the owning per-unit grading record. Its association name is the same one used
    ''' by the collection in calificacionesporunidad, so changes on either side affect the same
    ''' relationship.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesobjetivosporalumno_calificacionesporunidad", "calificacionesporunidad")>
    Public Property calificacionesporunidad() As calificacionesporunidad
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of calificacionesporunidad)("calnoriaModel.calificacionesobjetivosporalumno_calificacionesporunidad", "calificacionesporunidad").Value
        End Get
        Set(ByVal value As calificacionesporunidad)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of calificacionesporunidad)("calnoriaModel.calificacionesobjetivosporalumno_calificacionesporunidad", "calificacionesporunidad").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property calificacionesporunidadReference() As EntityReference(Of calificacionesporunidad)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of calificacionesporunidad)("calnoriaModel.calificacionesobjetivosporalumno_calificacionesporunidad", "calificacionesporunidad")
        End Get
        Set(ByVal value As EntityReference(Of calificacionesporunidad))
            ' Same Nothing guard as alumnosReference: only a real reference object is installed.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of calificacionesporunidad)("calnoriaModel.calificacionesobjetivosporalumno_calificacionesporunidad", "calificacionesporunidad", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' The association here is named calificacionesobjetivosporalumno_objetivos while the role is
    ''' objetivosunidades. Both strings must be used exactly as written in the model, not derived
    ''' from the property name.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesobjetivosporalumno_objetivos", "objetivosunidades")>
    Public Property objetivosunidades() As objetivosunidades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosunidades)("calnoriaModel.calificacionesobjetivosporalumno_objetivos", "objetivosunidades").Value
        End Get
        Set(ByVal value As objetivosunidades)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosunidades)("calnoriaModel.calificacionesobjetivosporalumno_objetivos", "objetivosunidades").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property objetivosunidadesReference() As EntityReference(Of objetivosunidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosunidades)("calnoriaModel.calificacionesobjetivosporalumno_objetivos", "objetivosunidades")
        End Get
        Set(ByVal value As EntityReference(Of objetivosunidades))
            ' Non-null references only, as with the other Reference setters in this file.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of objetivosunidades)("calnoriaModel.calificacionesobjetivosporalumno_objetivos", "objetivosunidades", value)
            End If
        End Set
    End Property


#End Region
End Class

''' <summary>
''' Score of one student enrollment (idAlumnoClase) on one concept within an evaluation.
''' PruebasCorrectas holds the raw count of correct tests, which Grado turns into a letter.
''' </summary>
<Serializable(),
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="calificacionesporalumnoyconcepto"),
 DataContractAttribute(IsReference:=True)>
Public Class calificacionesporalumnoyconcepto
    Inherits EntityObject

    ''' <summary>
    ''' Sets only idCalificacion; PruebasCorrectas stays Nothing, so Grado returns N/A until a score
    ''' is assigned.
    ''' </summary>
    Public Shared Function Createcalificacionesporalumnoyconcepto(ByVal idCalificacion As Integer) As calificacionesporalumnoyconcepto
        Dim nuevaCalificacion As calificacionesporalumnoyconcepto = New calificacionesporalumnoyconcepto()
        nuevaCalificacion.idCalificacion = idCalificacion
        Return nuevaCalificacion
    End Function

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property idCalificacion() As Integer
        Get
            Return Me._idCalificacion
        End Get
        Set(ByVal value As Integer)
            ' Same guard as the other key setters: no change events when the same key is assigned
            ' again.
            If (Me._idCalificacion <> value) Then
                Me.ReportPropertyChanging("idCalificacion")
                Me._idCalificacion = StructuralObject.SetValidValue(value, "idCalificacion")
                Me.ReportPropertyChanged("idCalificacion")
            End If
        End Set
    End Property
    Private _idCalificacion As Integer

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property idAlumnoClase() As Nullable(Of Integer)
        Get
            Return Me._idAlumnoClase
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idAlumnoClase")
            Me._idAlumnoClase = StructuralObject.SetValidValue(value, "idAlumnoClase")
            Me.ReportPropertyChanged("idAlumnoClase")
        End Set
    End Property
    Private _idAlumnoClase As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property idConceptoAEvaluar() As Nullable(Of Integer)
        Get
            Return Me._idConceptoAEvaluar
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idConceptoAEvaluar")
            Me._idConceptoAEvaluar = StructuralObject.SetValidValue(value, "idConceptoAEvaluar")
            Me.ReportPropertyChanged("idConceptoAEvaluar")
        End Set
    End Property
    Private _idConceptoAEvaluar As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property idEvaluacion() As Nullable(Of Integer)
        Get
            Return Me._idEvaluacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idEvaluacion")
            Me._idEvaluacion = StructuralObject.SetValidValue(value, "idEvaluacion")
            Me.ReportPropertyChanged("idEvaluacion")
        End Set
    End Property
    Private _idEvaluacion As Nullable(Of Integer)

    ''' <summary>
    ''' Nullable Double, so fractional counts such as 8.5 are allowed. Nothing means no score has
    ''' been recorded, and Grado treats that as N/A.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property PruebasCorrectas() As Nullable(Of Double)
        Get
            Return Me._PruebasCorrectas
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PruebasCorrectas")
            Me._PruebasCorrectas = StructuralObject.SetValidValue(value, "PruebasCorrectas")
            Me.ReportPropertyChanged("PruebasCorrectas")
        End Set
    End Property
    Private _PruebasCorrectas As Nullable(Of Double)

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' Reference to the enrollment row, resolved through the RelationshipManager; Nothing when
    ''' unrelated or not loaded.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesporalumnoyconcepto_alumnosclases", "alumnosclases")>
    Public Property alumnosclases() As alumnosclases
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.calificacionesporalumnoyconcepto_alumnosclases", "alumnosclases").Value
        End Get
        Set(ByVal value As alumnosclases)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.calificacionesporalumnoyconcepto_alumnosclases", "alumnosclases").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property alumnosclasesReference() As EntityReference(Of alumnosclases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.calificacionesporalumnoyconcepto_alumnosclases", "alumnosclases")
        End Get
        Set(ByVal value As EntityReference(Of alumnosclases))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnosclases)("calnoriaModel.calificacionesporalumnoyconcepto_alumnosclases", "alumnosclases", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' The concept being evaluated. Grado reads its NumeroPruebas, so this reference must be loaded
    ''' before Grado is read for a scored row.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesporalumnoyconcepto_conceptosaevaluar", "conceptosaevaluar")>
    Public Property conceptosaevaluar() As conceptosaevaluar
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosaevaluar)("calnoriaModel.calificacionesporalumnoyconcepto_conceptosaevaluar", "conceptosaevaluar").Value
        End Get
        Set(ByVal value As conceptosaevaluar)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosaevaluar)("calnoriaModel.calificacionesporalumnoyconcepto_conceptosaevaluar", "conceptosaevaluar").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property conceptosaevaluarReference() As EntityReference(Of conceptosaevaluar)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosaevaluar)("calnoriaModel.calificacionesporalumnoyconcepto_conceptosaevaluar", "conceptosaevaluar")
        End Get
        Set(ByVal value As EntityReference(Of conceptosaevaluar))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conceptosaevaluar)("calnoriaModel.calificacionesporalumnoyconcepto_conceptosaevaluar", "conceptosaevaluar", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Association name calificacionesporalumnoyconcepto_evaluacion with role
    ''' evaluacionespersonalizadas; both strings must match the model.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesporalumnoyconcepto_evaluacion", "evaluacionespersonalizadas")>
    Public Property evaluacionespersonalizadas() As evaluacionespersonalizadas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.calificacionesporalumnoyconcepto_evaluacion", "evaluacionespersonalizadas").Value
        End Get
        Set(ByVal value As evaluacionespersonalizadas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.calificacionesporalumnoyconcepto_evaluacion", "evaluacionespersonalizadas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property evaluacionespersonalizadasReference() As EntityReference(Of evaluacionespersonalizadas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.calificacionesporalumnoyconcepto_evaluacion", "evaluacionespersonalizadas")
        End Get
        Set(ByVal value As EntityReference(Of evaluacionespersonalizadas))
            ' Nothing is ignored, so an existing reference object can only be installed, not
            ' cleared, through this setter.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.calificacionesporalumnoyconcepto_evaluacion", "evaluacionespersonalizadas", value)
            End If
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Computed and read-only, with no Edm attribute, so it is not part of the model. It is not
    ''' saved, and it can only be read on materialized objects, not inside LINQ to Entities queries.
    ''' It needs conceptosaevaluar loaded and its NumeroPruebas holding a value whenever
    ''' PruebasCorrectas has one.
    ''' </summary>
    Public ReadOnly Property Grado As String
        Get
            ' With no score, the concept is never touched, so unscored rows work even if the
            ' concept is not loaded.
            If Me.PruebasCorrectas.HasValue Then


                ' Converts the count to a percentage rounded to two decimals with Math.Round's
                ' default to-even rule. For example, 17 of 20 gives 85.0, and 2 of 3 gives 66.666…
                ' which rounds to 66.67.
                Dim nota As Double = Math.Round(Me.PruebasCorrectas.Value * 100 / Me.conceptosaevaluar.NumeroPruebas.Value, 2)
                ' Cases are tested top to bottom and the first match wins, so each branch covers
                ' the range from the previous bound up to, but not including, its own. For
                ' example, 85.0 fails < 60 through < 83 and matches < 87, giving "B", while 66.67
                ' matches < 67, giving "D".
                Select Case nota
                    ' Anything below 60 is F. Rounding happens first, so 59.996 becomes 60.0 and
                    ' falls into D- instead.
                    Case Is < 60
                        Return "F"
                    Case Is < 63
                        Return "D-"
                    Case Is < 67
                        Return "D"
                    Case Is < 70
                        Return "D+"
                    Case Is < 73
                        Return "C-"
                    Case Is < 77
                        Return "C"
                    Case Is < 80
                        Return "C+"
                    Case Is < 83
                        Return "B-"
                    ' Upper bounds are exclusive: exactly 87.0 is B+, not B.
                    Case Is < 87
                        Return "B"
                    Case Is < 90
                        Return "B+"
                    Case Is < 93
                        Return "A-"
                    Case Is < 97
                        Return "A"
                    ' Anything 97 or higher, including values above 100 when PruebasCorrectas
                    ' exceeds the test count, is A+.
                    Case Else
                        Return "A+"
                End Select
            Else
                ' Marker text returned instead of a letter when PruebasCorrectas is Nothing.
                Return "N/A"
            End If

        End Get
    End Property

End Class

''' <summary>
''' Grading record for one unit, with a date, a teacher, a class and a unit. It is the one side of
''' the relationship to the per-student objective grades, which it exposes as a collection.
''' </summary>
<Serializable(),
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="calificacionesporunidad"),
 DataContractAttribute(IsReference:=True)>
Public Class calificacionesporunidad
    Inherits EntityObject

    ''' <summary>
    ''' Only the key is set; the date, foreign-key scalars and relationships are left empty.
    ''' </summary>
    Public Shared Function Createcalificacionesporunidad(ByVal idCalificacion As Integer) As calificacionesporunidad
        Dim nuevaCalificacion As calificacionesporunidad = New calificacionesporunidad()
        nuevaCalificacion.idCalificacion = idCalificacion
        Return nuevaCalificacion
    End Function

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property idCalificacion() As Integer
        Get
            Return Me._idCalificacion
        End Get
        Set(ByVal value As Integer)
            ' Key-change guard, as in the other entities: the same value reports nothing.
            If (Me._idCalificacion <> value) Then
                Me.ReportPropertyChanging("idCalificacion")
                Me._idCalificacion = StructuralObject.SetValidValue(value, "idCalificacion")
                Me.ReportPropertyChanged("idCalificacion")
            End If
        End Set
    End Property
    Private _idCalificacion As Integer

    ''' <summary>
    ''' Nullable Date; Nothing means no date recorded. SetValidValue passes nullable value types
    ''' through unchanged.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)

    ''' <summary>
    ''' Nullable teacher id, with notifications bracketing the assignment like the other scalars.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property idProfesor() As Nullable(Of Integer)
        Get
            Return Me._idProfesor
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idProfesor")
            Me._idProfesor = StructuralObject.SetValidValue(value, "idProfesor")
            Me.ReportPropertyChanged("idProfesor")
        End Set
    End Property
    Private _idProfesor As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property idClase() As Nullable(Of Integer)
        Get
            Return Me._idClase
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idClase")
            Me._idClase = StructuralObject.SetValidValue(value, "idClase")
            Me.ReportPropertyChanged("idClase")
        End Set
    End Property
    Private _idClase As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMemberAttribute()>
    Public Property idUnidad() As Nullable(Of Integer)
        Get
            Return Me._idUnidad
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idUnidad")
            Me._idUnidad = StructuralObject.SetValidValue(value, "idUnidad")
            Me.ReportPropertyChanged("idUnidad")
        End Set
    End Property
    Private _idUnidad As Nullable(Of Integer)

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' Collection end of the association whose reference end is
    ''' calificacionesobjetivosporalumno.calificacionesporunidad. Adding an item here or setting
    ''' that property on the child updates the same relationship.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesobjetivosporalumno_calificacionesporunidad", "calificacionesobjetivosporalumno")>
    Public Property calificacionesobjetivosporalumno() As EntityCollection(Of calificacionesobjetivosporalumno)
        Get
            ' GetRelatedCollection returns the collection the RelationshipManager keeps for this
            ' role, creating it on first access. It is never Nothing, but it may be empty until
            ' loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificacionesobjetivosporalumno)("calnoriaModel.calificacionesobjetivosporalumno_calificacionesporunidad", "calificacionesobjetivosporalumno")
        End Get
        Set(ByVal value As EntityCollection(Of calificacionesobjetivosporalumno))
            ' Only a non-null collection is passed to InitializeRelatedCollection, which installs
            ' an existing collection such as one rebuilt by deserialization. Nothing is ignored,
            ' leaving the current collection.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificacionesobjetivosporalumno)("calnoriaModel.calificacionesobjetivosporalumno_calificacionesporunidad", "calificacionesobjetivosporalumno", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference to the class this unit grading belongs to; Nothing when unrelated or not loaded.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesporunidad_clases", "clases")>
    Public Property clases() As clases
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.calificacionesporunidad_clases", "clases").Value
        End Get
        Set(ByVal value As clases)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.calificacionesporunidad_clases", "clases").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.calificacionesporunidad_clases", "clases")
        End Get
        Set(ByVal value As EntityReference(Of clases))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.calificacionesporunidad_clases", "clases", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Association name calificacionesporunidad_profesor, singular, with role profesores; both must
    ''' match the model text exactly.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesporunidad_profesor", "profesores")>
    Public Property profesores() As profesores
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.calificacionesporunidad_profesor", "profesores").Value
        End Get
        Set(ByVal value As profesores)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.calificacionesporunidad_profesor", "profesores").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.calificacionesporunidad_profesor", "profesores")
        End Get
        Set(ByVal value As EntityReference(Of profesores))
            ' Non-null references only, matching the other Reference setters.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.calificacionesporunidad_profesor", "profesores", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Reference to the unit being graded; assigning Nothing removes the relationship.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesporunidad_unidades", "unidades")>
    Public Property unidades() As unidades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of unidades)("calnoriaModel.calificacionesporunidad_unidades", "unidades").Value
        End Get
        Set(ByVal value As unidades)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of unidades)("calnoriaModel.calificacionesporunidad_unidades", "unidades").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property unidadesReference() As EntityReference(Of unidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of unidades)("calnoriaModel.calificacionesporunidad_unidades", "unidades")
        End Get
        Set(ByVal value As EntityReference(Of unidades))
            ' Last Reference setter, with the same rule: a non-null reference is installed and
            ' Nothing is ignored.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of unidades)("calnoriaModel.calificacionesporunidad_unidades", "unidades", value)
            End If
        End Set
    End Property


#End Region
End Class
