' Defines four Entity Framework ObjectContext entity classes mapped to the calnoriaModel
' conceptual model, each deriving from EntityObject so a context can track scalar edits and
' relationships. Every scalar setter wraps the store with ReportPropertyChanging and
' ReportPropertyChanged around StructuralObject.SetValidValue, and that is how the change tracker
' learns old and new values. Navigation properties keep no fields of their own. They ask the
' RelationshipManager for an EntityReference or EntityCollection by association and role name, so
' related data lives in the context's relationship graph. Each class has a shared Create function
' that fills only the members marked non-nullable, and the classes are partial so other parts can
' add members.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.Runtime.Serialization
Imports System.Xml.Serialization




    
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="objetivossesiones_obsoleto")>  _
<DataContractAttribute(IsReference:=true)>  _
<Serializable()>  _
Partial Public Class objetivossesiones_obsoleto
    Inherits EntityObject
    
    ''' <summary>
    ''' Sets only the key, the one member declared non-nullable, so every other scalar stays Nothing
    ''' and every navigation is unset. A new instance's key field already holds 0, so
    ''' Createobjetivossesiones_obsoleto(0) hits the equality guard in the setter. It raises no
    ''' change notifications and leaves the value at 0.
    ''' </summary>
    Public Shared Function Createobjetivossesiones_obsoleto(ByVal idObjetivoSesion As Integer) As objetivossesiones_obsoleto
        Dim objetivossesiones_obsoleto As New objetivossesiones_obsoleto()
        objetivossesiones_obsoleto.idObjetivoSesion = idObjetivoSesion
        Return objetivossesiones_obsoleto
    End Function
    
    ''' <summary>
    ''' Entity key. Unlike the non-key setters, this one compares before reporting, so writing the
    ''' same number again does nothing. With the field at 7, assigning 7 raises neither
    ''' ReportPropertyChanging nor ReportPropertyChanged, while assigning 8 goes through the full
    ''' notify-store-notify sequence.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, isnullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idObjetivoSesion() As Integer
        Get
            Return Me._idObjetivoSesion
        End Get
        Set
            If (Me._idObjetivoSesion <> value) Then
                Me.ReportPropertyChanging("idObjetivoSesion")
                ' The Changing report has to come before the field is overwritten, because that is
                ' the last point at which the old value can still be read. The Changed report
                ' comes after, so listeners see the new value. Reordering these three lines breaks
                ' that pairing.
                Me._idObjetivoSesion = StructuralObject.SetValidValue(value, "idObjetivoSesion")
                Me.ReportPropertyChanged("idObjetivoSesion")
            End If
        End Set
    End Property
    Private _idObjetivoSesion As Integer
    
    ''' <summary>
    ''' Optional integer. The Nullable(Of Integer) overload of SetValidValue takes no nullability
    ''' flag, so Nothing passes straight through to the field.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idObjetivoBase() As Nullable(Of Integer)
        Get
            Return Me._idObjetivoBase
        End Get
        Set
            ' This setter has no equality guard, so assigning the value already held still fires
            ' both notifications. Listeners and the change tracker are told of a change even when
            ' nothing differs.
            Me.ReportPropertyChanging("idObjetivoBase")
            Me._idObjetivoBase = StructuralObject.SetValidValue(value, "idObjetivoBase")
            Me.ReportPropertyChanged("idObjetivoBase")
        End Set
    End Property
    Private _idObjetivoBase As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idNota() As Nullable(Of Integer)
        Get
            Return Me._idNota
        End Get
        Set
            Me.ReportPropertyChanging("idNota")
            Me._idNota = StructuralObject.SetValidValue(value, "idNota")
            Me.ReportPropertyChanged("idNota")
        End Set
    End Property
    Private _idNota As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idSesionClase() As Nullable(Of Integer)
        Get
            Return Me._idSesionClase
        End Get
        Set
            Me.ReportPropertyChanging("idSesionClase")
            Me._idSesionClase = StructuralObject.SetValidValue(value, "idSesionClase")
            Me.ReportPropertyChanged("idSesionClase")
        End Set
    End Property
    Private _idSesionClase As Nullable(Of Integer)
    
    ''' <summary>
    ''' Navigation to an enumeraciones entity through the association objetivosclases_nota. The
    ''' getter returns the reference's Value, which can be Nothing when no related entity is present
    ''' in the context. XmlIgnore and SoapIgnore stop XML and SOAP serializers from walking into
    ''' related entities. DataMember still lets a DataContract serializer include it, and
    ''' IsReference:=true on the class makes shared or cyclic objects serialize once.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosclases_nota", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' The association and role names are strings resolved against the calnoriaModel
            ' metadata at run time. A mismatch here compiles but fails on first access.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosclases_nota", "enumeraciones").Value
        End Get
        Set
            ' Assigning Value creates or replaces the relationship in the context's graph.
            ' Assigning Nothing removes it instead of being ignored, which differs from the
            ' Nothing-skipping Reference setter below.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosclases_nota", "enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can load it or read its EntityKey without
    ''' going through Value. Browsable(false) hides it from property grids and designers, and
    ''' DataMember lets the reference travel with a serialized entity.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosclases_nota", "enumeraciones")
        End Get
        Set
            ' A Nothing argument is skipped, so passing Nothing leaves the existing reference as
            ' it was. A non-Nothing reference is installed for this entity under the given
            ' association and role.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.objetivosclases_nota", "enumeraciones", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second reference navigation, resolved through association objetivosclases_objetivosbase with
    ''' role objetivosbase_obsoleto. The association prefix does not follow this class's name, and
    ''' it must stay exactly as written to match the model metadata.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosclases_objetivosbase", "objetivosbase_obsoleto")>  _
    Public Property objetivosbase_obsoleto() As objetivosbase_obsoleto
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosbase_obsoleto)("calnoriaModel.objetivosclases_objetivosbase", "objetivosbase_obsoleto").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosbase_obsoleto)("calnoriaModel.objetivosclases_objetivosbase", "objetivosbase_obsoleto").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property objetivosbase_obsoletoReference() As EntityReference(Of objetivosbase_obsoleto)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosbase_obsoleto)("calnoriaModel.objetivosclases_objetivosbase", "objetivosbase_obsoleto")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of objetivosbase_obsoleto)("calnoriaModel.objetivosclases_objetivosbase", "objetivosbase_obsoleto", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Third reference navigation, via objetivosclases_sesionesclases. The value property and its
    ''' Reference companion repeat the association string in four literals: two getters and two
    ''' setters. Renaming the association means editing all four plus the attribute arguments.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosclases_sesionesclases", "sesionesclases_obsoleto")>  _
    Public Property sesionesclases_obsoleto() As sesionesclases_obsoleto
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.objetivosclases_sesionesclases", "sesionesclases_obsoleto").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.objetivosclases_sesionesclases", "sesionesclases_obsoleto").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property sesionesclases_obsoletoReference() As EntityReference(Of sesionesclases_obsoleto)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.objetivosclases_sesionesclases", "sesionesclases_obsoleto")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.objetivosclases_sesionesclases", "sesionesclases_obsoleto", value)
            End If
        End Set
    End Property
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="objetivosunidades")>  _
<DataContractAttribute(IsReference:=true)>  _
<Serializable()>  _
Partial Public Class objetivosunidades
    Inherits EntityObject
    
    ''' <summary>
    ''' Requires both the key and Orden, because these are the only two members marked
    ''' isnullable:=false. For example, Createobjetivosunidades(12, 2.5) returns an entity with
    ''' idObjetivoUnidad 12 and Orden 2.5, while idUnidad, Descripcion and Actividades stay Nothing.
    ''' </summary>
    Public Shared Function Createobjetivosunidades(ByVal idObjetivoUnidad As Integer, ByVal orden As Double) As objetivosunidades
        Dim objetivosunidades As New objetivosunidades()
        objetivosunidades.idObjetivoUnidad = idObjetivoUnidad
        ' The Orden setter has no guard, so this line always raises both notifications. That
        ' includes passing 0.0, which is already the field's default.
        objetivosunidades.Orden = orden
        Return objetivosunidades
    End Function
    
    ''' <summary>
    ''' Entity key, using the same compare-first guard as the other keys in this file.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, isnullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idObjetivoUnidad() As Integer
        Get
            Return Me._idObjetivoUnidad
        End Get
        Set
            If (Me._idObjetivoUnidad <> value) Then
                Me.ReportPropertyChanging("idObjetivoUnidad")
                Me._idObjetivoUnidad = StructuralObject.SetValidValue(value, "idObjetivoUnidad")
                Me.ReportPropertyChanged("idObjetivoUnidad")
            End If
        End Set
    End Property
    Private _idObjetivoUnidad As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idUnidad() As Nullable(Of Integer)
        Get
            Return Me._idUnidad
        End Get
        Set
            Me.ReportPropertyChanging("idUnidad")
            Me._idUnidad = StructuralObject.SetValidValue(value, "idUnidad")
            Me.ReportPropertyChanged("idUnidad")
        End Set
    End Property
    Private _idUnidad As Nullable(Of Integer)
    
    ''' <summary>
    ''' The True argument to SetValidValue marks this string as nullable, matching isnullable:=true
    ''' on the attribute, so Nothing is stored as Nothing. No trimming or length check happens here.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Actividades() As String
        Get
            Return Me._Actividades
        End Get
        Set
            Me.ReportPropertyChanging("Actividades")
            Me._Actividades = StructuralObject.SetValidValue(value, true, "Actividades")
            Me.ReportPropertyChanged("Actividades")
        End Set
    End Property
    Private _Actividades As String
    
    ''' <summary>
    ''' Non-nullable Double, so it is never Nothing; a fresh instance holds 0.0 until a value is
    ''' set. No range or uniqueness check is made, and any Double, including negative values, is
    ''' stored as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property Orden() As Double
        Get
            Return Me._Orden
        End Get
        Set
            Me.ReportPropertyChanging("Orden")
            Me._Orden = StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Double
    
    ''' <summary>
    ''' Many-side navigation. The getter returns the EntityCollection that the RelationshipManager
    ''' keeps for association calificacionesobjetivosporalumno_objetivos. Adding or removing items
    ''' on it changes the relationships themselves.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesobjetivosporalumno_objetivos", "calificacionesobjetivosporalumno")>  _
    Public Property calificacionesobjetivosporalumno() As EntityCollection(Of calificacionesobjetivosporalumno)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificacionesobjetivosporalumno)("calnoriaModel.calificacionesobjetivosporalumno_objetivos", "calificacionesobjetivosporalumno")
        End Get
        Set
            ' A collection is installed only when non-Nothing. Deserialization can supply one,
            ' while assigning Nothing leaves the current collection in place.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificacionesobjetivosporalumno)("calnoriaModel.calificacionesobjetivosporalumno_objetivos", "calificacionesobjetivosporalumno", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Another collection navigation with the same get-or-initialize pattern. Here the association
    ''' name puts objetivosdiarios first and objetivosunidades second, and the role string names the
    ''' far side.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosdiarios_objetivosunidades", "objetivosdiarios")>  _
    Public Property objetivosdiarios() As EntityCollection(Of objetivosdiarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosdiarios)("calnoriaModel.objetivosdiarios_objetivosunidades", "objetivosdiarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosdiarios)("calnoriaModel.objetivosdiarios_objetivosunidades", "objetivosdiarios", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Collection navigation for objetivosporalumnoclaserefuerzo. Like the other navigations, it is
    ''' left out of XML and SOAP output but kept for DataContract serialization.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumnoclaserefuerzo_objetivosunidades", "objetivosporalumnoclaserefuerzo")>  _
    Public Property objetivosporalumnoclaserefuerzo() As EntityCollection(Of objetivosporalumnoclaserefuerzo)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosporalumnoclaserefuerzo)("calnoriaModel.objetivosporalumnoclaserefuerzo_objetivosunidades", "objetivosporalumnoclaserefuerzo")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosporalumnoclaserefuerzo)("calnoriaModel.objetivosporalumnoclaserefuerzo_objetivosunidades", "objetivosporalumnoclaserefuerzo", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Single-valued navigation to unidades. Each read calls GetRelatedReference again, so no
    ''' related object is cached in this instance.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosunidades_unidades", "unidades")>  _
    Public Property unidades() As unidades
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of unidades)("calnoriaModel.objetivosunidades_unidades", "unidades").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of unidades)("calnoriaModel.objetivosunidades_unidades", "unidades").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reference accessor for the unidades navigation. Its setter skips Nothing, like the other
    ''' Reference properties.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property unidadesReference() As EntityReference(Of unidades)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of unidades)("calnoriaModel.objetivosunidades_unidades", "unidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of unidades)("calnoriaModel.objetivosunidades_unidades", "unidades", value)
            End If
        End Set
    End Property
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="observacionesevaluacionespersonalizadas")>  _
<DataContractAttribute(IsReference:=true)>  _
<Serializable()>  _
Partial Public Class observacionesevaluacionespersonalizadas
    Inherits EntityObject
    
    ''' <summary>
    ''' Only the key is required; idEvaluacion, idAlumnoClase and Observaciones start as Nothing.
    ''' </summary>
    Public Shared Function Createobservacionesevaluacionespersonalizadas(ByVal idObservacion As Integer) As observacionesevaluacionespersonalizadas
        Dim observacionesevaluacionespersonalizadas As New observacionesevaluacionespersonalizadas()
        observacionesevaluacionespersonalizadas.idObservacion = idObservacion
        Return observacionesevaluacionespersonalizadas
    End Function
    
    ''' <summary>
    ''' Entity key with the compare-first setter used for every key here.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, isnullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idObservacion() As Integer
        Get
            Return Me._idObservacion
        End Get
        Set
            If (Me._idObservacion <> value) Then
                Me.ReportPropertyChanging("idObservacion")
                Me._idObservacion = StructuralObject.SetValidValue(value, "idObservacion")
                Me.ReportPropertyChanged("idObservacion")
            End If
        End Set
    End Property
    Private _idObservacion As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idEvaluacion() As Nullable(Of Integer)
        Get
            Return Me._idEvaluacion
        End Get
        Set
            Me.ReportPropertyChanging("idEvaluacion")
            Me._idEvaluacion = StructuralObject.SetValidValue(value, "idEvaluacion")
            Me.ReportPropertyChanged("idEvaluacion")
        End Set
    End Property
    Private _idEvaluacion As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idAlumnoClase() As Nullable(Of Integer)
        Get
            Return Me._idAlumnoClase
        End Get
        Set
            Me.ReportPropertyChanging("idAlumnoClase")
            Me._idAlumnoClase = StructuralObject.SetValidValue(value, "idAlumnoClase")
            Me.ReportPropertyChanged("idAlumnoClase")
        End Set
    End Property
    Private _idAlumnoClase As Nullable(Of Integer)
    
    ''' <summary>
    ''' Free-text field that accepts Nothing through the True flag, with no length or content check
    ''' in the setter.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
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
    
    ''' <summary>
    ''' Reference navigation to alumnosclases via
    ''' observacionesevaluacionespersonalizadas_alumnosclases. It follows the same value and
    ''' Reference pairing as the other single-valued navigations.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "observacionesevaluacionespersonalizadas_alumnosclases", "alumnosclases")>  _
    Public Property alumnosclases() As alumnosclases
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.observacionesevaluacionespersonalizadas_alumnosclases", "alumnosclases").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.observacionesevaluacionespersonalizadas_alumnosclases", "alumnosclases").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property alumnosclasesReference() As EntityReference(Of alumnosclases)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.observacionesevaluacionespersonalizadas_alumnosclases", "alumnosclases")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnosclases)("calnoriaModel.observacionesevaluacionespersonalizadas_alumnosclases", "alumnosclases", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reference navigation to evaluacionespersonalizadas. Its association is named
    ''' observaciones_evaluacionespersonalizadas, which does not start with the full class name the
    ''' way the alumnosclases association does. Copying the string from the property above would
    ''' name a different association.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "observaciones_evaluacionespersonalizadas", "evaluacionespersonalizadas")>  _
    Public Property evaluacionespersonalizadas() As evaluacionespersonalizadas
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.observaciones_evaluacionespersonalizadas", "evaluacionespersonalizadas").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.observaciones_evaluacionespersonalizadas", "evaluacionespersonalizadas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property evaluacionespersonalizadasReference() As EntityReference(Of evaluacionespersonalizadas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.observaciones_evaluacionespersonalizadas", "evaluacionespersonalizadas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.observaciones_evaluacionespersonalizadas", "evaluacionespersonalizadas", value)
            End If
        End Set
    End Property
    
End Class

<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="parametrosplantillas")>  _
<DataContractAttribute(IsReference:=true)>  _
<Serializable()>  _
Partial Public Class parametrosplantillas
    Inherits EntityObject
    
    ''' <summary>
    ''' Factory needing only idparametro. The lower-case p is part of the mapped property name, and
    ''' the property name must match the model.
    ''' </summary>
    Public Shared Function Createparametrosplantillas(ByVal idparametro As Integer) As parametrosplantillas
        Dim parametrosplantillas As New parametrosplantillas()
        parametrosplantillas.idparametro = idparametro
        Return parametrosplantillas
    End Function
    
    ''' <summary>
    ''' Entity key with the same compare-first guard as the other keys.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, isnullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idparametro() As Integer
        Get
            Return Me._idparametro
        End Get
        Set
            If (Me._idparametro <> value) Then
                Me.ReportPropertyChanging("idparametro")
                Me._idparametro = StructuralObject.SetValidValue(value, "idparametro")
                Me.ReportPropertyChanged("idparametro")
            End If
        End Set
    End Property
    Private _idparametro As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idPlantilla() As Nullable(Of Integer)
        Get
            Return Me._idPlantilla
        End Get
        Set
            Me.ReportPropertyChanging("idPlantilla")
            Me._idPlantilla = StructuralObject.SetValidValue(value, "idPlantilla")
            Me.ReportPropertyChanged("idPlantilla")
        End Set
    End Property
    Private _idPlantilla As Nullable(Of Integer)
    
    ''' <summary>
    ''' Codigo and Descripcion are both nullable strings. Neither setter trims, validates format or
    ''' checks uniqueness.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = StructuralObject.SetValidValue(value, true, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    ''' <summary>
    ''' Optional integer stored on its own field; setting it does not touch the enumeraciones
    ''' navigation below through any code in this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, isnullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idTipoParametro() As Nullable(Of Integer)
        Get
            Return Me._idTipoParametro
        End Get
        Set
            Me.ReportPropertyChanging("idTipoParametro")
            Me._idTipoParametro = StructuralObject.SetValidValue(value, "idTipoParametro")
            Me.ReportPropertyChanged("idTipoParametro")
        End Set
    End Property
    Private _idTipoParametro As Nullable(Of Integer)
    
    ''' <summary>
    ''' Navigation to enumeraciones through parametros_tipo. objetivossesiones_obsoleto reaches the
    ''' same target type through a different association, so the association string, not the type,
    ''' decides which relationship is read.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "parametros_tipo", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.parametros_tipo", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.parametros_tipo", "enumeraciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.parametros_tipo", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.parametros_tipo", "enumeraciones", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reference navigation to plantillas via parametros_plantillas, with the usual value and
    ''' Reference pair.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "parametros_plantillas", "plantillas")>  _
    Public Property plantillas() As plantillas
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of plantillas)("calnoriaModel.parametros_plantillas", "plantillas").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of plantillas)("calnoriaModel.parametros_plantillas", "plantillas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property plantillasReference() As EntityReference(Of plantillas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of plantillas)("calnoriaModel.parametros_plantillas", "plantillas")
        End Get
        Set
            ' As in the other Reference setters, Nothing is skipped and a supplied reference is
            ' installed under this association and role.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of plantillas)("calnoriaModel.parametros_plantillas", "plantillas", value)
            End If
        End Set
    End Property
    
End Class
