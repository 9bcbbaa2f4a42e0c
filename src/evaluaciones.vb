' Defines the Entity Framework entity type evaluaciones of calnoriaModel, deriving from
' EntityObject so an ObjectContext can track it. Scalar values live in private fields, and each
' setter writes its field between ReportPropertyChanging and ReportPropertyChanged, so change
' tracking sees the old value before the new one. Navigation properties keep no fields: each one
' asks the RelationshipManager for the related end by association name and role. Two separate
' associations lead to profesores, one named evaluaciones_profesor and one named
' evaluaciones_profesorasistente.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="evaluaciones")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class evaluaciones
    Inherits EntityObject

    ''' <summary>
    ''' Key value; it stays 0 on a new instance until idEvaluacion is assigned, usually through
    ''' Createevaluaciones.
    ''' </summary>
    Private _idEvaluacion As Integer
    Private _Fecha As Nullable(Of DateTime)
    ''' <summary>
    ''' These id fields are stored apart from the clases, enumeraciones, profesores and profesores1
    ''' references further down; nothing in this class copies a value between an id and its
    ''' navigation reference.
    ''' </summary>
    Private _idProfesor As Nullable(Of Integer)
    Private _idClase As Nullable(Of Integer)
    Private _idTipo As Nullable(Of Integer)
    Private _UnidadAEvaluar As String
    Private _idProfesorAsistente As Nullable(Of Integer)
    Private _Subtipo As String

    ''' <summary>
    ''' Factory that fills in only the required key, so every nullable column starts as Nothing.
    ''' Because the key setter skips equal values, Createevaluaciones(0) leaves the field at its
    ''' default and raises no change events.
    ''' </summary>
    Public Shared Function Createevaluaciones(ByVal idEvaluacion As Integer) As evaluaciones
        Dim evaluacion As evaluaciones = New evaluaciones
        evaluacion.idEvaluacion = idEvaluacion
        Return evaluacion
    End Function

    ''' <summary>
    ''' Marked as the entity key and not nullable, which is why it is a plain Integer while the
    ''' other columns use Nullable(Of T) or String.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEvaluacion() As Integer
        Get
            Return _idEvaluacion
        End Get
        Set(ByVal value As Integer)
            ' Only this setter compares before writing, so assigning the current key again raises
            ' neither the changing nor the changed notification.
            If Not (_idEvaluacion = value) Then
                ReportPropertyChanging("idEvaluacion")
                ' SetValidValue returns the value to store; for a non-nullable Integer it passes
                ' the value straight through.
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
            ' There is no equality check here, so assigning the same date still raises both
            ' notifications and the tracker is told of a change either way.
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
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property UnidadAEvaluar() As String
        Get
            Return _UnidadAEvaluar
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("UnidadAEvaluar")
            ' The True argument lets this nullable string column accept Nothing; with False,
            ' SetValidValue would throw on Nothing.
            _UnidadAEvaluar = StructuralObject.SetValidValue(value, True, "UnidadAEvaluar")
            ReportPropertyChanged("UnidadAEvaluar")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idProfesorAsistente() As Nullable(Of Integer)
        Get
            Return _idProfesorAsistente
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idProfesorAsistente")
            _idProfesorAsistente = StructuralObject.SetValidValue(value, "idProfesorAsistente")
            ReportPropertyChanged("idProfesorAsistente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Subtipo() As String
        Get
            Return _Subtipo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Subtipo")
            _Subtipo = StructuralObject.SetValidValue(value, True, "Subtipo")
            ReportPropertyChanged("Subtipo")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep navigation properties out of XML and SOAP serialization, while
    ''' DataMember keeps them in data-contract serialization, where IsReference on the class
    ''' preserves shared and cyclic references.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificaciones_evaluaciones", "calificaciones")>
    Public Property calificaciones() As EntityCollection(Of calificaciones)
        Get
            ' Returns the collection held by the RelationshipManager for the calificaciones end of
            ' calificaciones_evaluaciones; this class holds no field of its own for it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificaciones)("calnoriaModel.calificaciones_evaluaciones", "calificaciones")
        End Get
        Set(ByVal value As EntityCollection(Of calificaciones))
            ' Assigning Nothing is ignored, so this setter cannot detach or clear the collection;
            ' any other value is handed to InitializeRelatedCollection to become this end of the
            ' relationship.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificaciones)("calnoriaModel.calificaciones_evaluaciones", "calificaciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "evaluaciones_clases", "clases")>
    Public Property clases() As clases
        Get
            ' Value is Nothing when the reference currently holds no related clases object.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.evaluaciones_clases", "clases").Value
        End Get
        Set(ByVal value As clases)
            ' Writing Value relates this evaluation to the given class inside the
            ' RelationshipManager; assigning Nothing removes the relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.evaluaciones_clases", "clases").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            ' Exposes the EntityReference itself, for callers that need to load it or inspect it
            ' rather than just read the related object; Browsable(False) hides it from property
            ' grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.evaluaciones_clases", "clases")
        End Get
        Set(ByVal value As EntityReference(Of clases))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.evaluaciones_clases", "clases", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "evaluaciones_tipo", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' The association behind this reference is named evaluaciones_tipo, although the
            ' property takes its name from the target type enumeraciones.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.evaluaciones_tipo", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.evaluaciones_tipo", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.evaluaciones_tipo", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.evaluaciones_tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "evaluaciones_profesor", "profesores")>
    Public Property profesores() As profesores
        Get
            ' Uses association evaluaciones_profesor. profesores1 below targets the same type and
            ' role name through a different association, so the two must not be swapped when
            ' editing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.evaluaciones_profesor", "profesores").Value
        End Get
        Set(ByVal value As profesores)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.evaluaciones_profesor", "profesores").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.evaluaciones_profesor", "profesores")
        End Get
        Set(ByVal value As EntityReference(Of profesores))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.evaluaciones_profesor", "profesores", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "evaluaciones_profesorasistente", "profesores")>
    Public Property profesores1() As profesores
        Get
            ' Same target type and role as profesores; the only difference is the association name
            ' evaluaciones_profesorasistente.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.evaluaciones_profesorasistente", "profesores").Value
        End Get
        Set(ByVal value As profesores)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.evaluaciones_profesorasistente", "profesores").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property profesores1Reference() As EntityReference(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.evaluaciones_profesorasistente", "profesores")
        End Get
        Set(ByVal value As EntityReference(Of profesores))
            ' As in the other reference setters, Nothing is ignored rather than clearing the
            ' reference; assigning profesores1 = Nothing does that instead.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.evaluaciones_profesorasistente", "profesores", value)
            End If
        End Set
    End Property

End Class
