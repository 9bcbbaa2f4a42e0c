' Defines two Entity Framework entity classes: one holds a key, a date, six nullable Double scores
' with a Total and a Porcentaje, notes and links, and the other holds a key, teacher, class and
' type links, and seven required Integer counts. Each scalar property keeps its value in a private
' field and wraps every write in ReportPropertyChanging and ReportPropertyChanged, so the object
' context's change tracker and PropertyChanged listeners see the assignment. Navigation properties
' have no fields of their own. They read and write through the entity's RelationshipManager, using
' an association name and a role name. The precalificaciones_preevaluaciones association ties each
' precalificaciones record to one preevaluaciones entity, and each preevaluaciones entity to a
' collection of those records. Static Create methods build new instances with the required values
' already set.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Change tracking comes from the EntityObject base. DataContract IsReference lets the serializer
''' keep shared and cyclic references, which matters because a record points to its preevaluaciones
''' entity and that entity's collection points back to the record.
''' </summary>
<EdmEntityType(NamespaceName:="calnoriaModel", [Name]:="precalificaciones")>
<DataContract(IsReference:=True)>
<Serializable()>
Public Class precalificaciones
    Inherits EntityObject
    ''' <summary>
    ''' Sets only the key; every other scalar stays Nothing and every navigation property stays
    ''' unset until assigned. The key goes through the property, so passing 0 raises no change
    ''' notification, because a new object's field already holds 0.
    ''' </summary>
    Public Shared Function Createprecalificaciones(ByVal idPreCalificacion As Integer) As precalificaciones
        Dim precalificaciones As New precalificaciones()
        precalificaciones.idPreCalificacion = idPreCalificacion
        Return precalificaciones
    End Function
    Private _idPreCalificacion As Integer
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPreCalificacion() As Integer
        Get
            Return _idPreCalificacion
        End Get
        Set(ByVal value As Integer)
            ' Only a different value reaches the notifications. Assigning 7 to an entity whose key
            ' is already 7 reports nothing and leaves its tracked state as it was. The non-key
            ' setters below have no such check.
            If (_idPreCalificacion <> value) Then
                ' Changing must come before the field write so the tracker can still read the old
                ' value; Changed comes afterwards to record the new one and raise PropertyChanged.
                ReportPropertyChanging("idPreCalificacion")
                _idPreCalificacion = StructuralObject.SetValidValue(value, "idPreCalificacion")
                ReportPropertyChanged("idPreCalificacion")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Shares its name with the preevaluaciones key, but this setter only stores the integer. It
    ''' does not touch the preevaluaciones navigation property or call the RelationshipManager.
    ''' </summary>
    Private _idPreEvaluacion As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPreEvaluacion() As Nullable(Of Integer)
        Get
            Return _idPreEvaluacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Unlike the key setter, each nullable scalar setter reports a change even when the
            ' new value equals the stored one, so assigning Nothing over Nothing still raises both
            ' notifications.
            ReportPropertyChanging("idPreEvaluacion")
            _idPreEvaluacion = StructuralObject.SetValidValue(value, "idPreEvaluacion")
            ReportPropertyChanged("idPreEvaluacion")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    ''' <summary>
    ''' Sits beside the alumnosclases navigation property, but nothing in this class copies a value
    ''' between the two; the scalar and the reference are set independently here.
    ''' </summary>
    Private _idAlumnosClases As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAlumnosClases() As Nullable(Of Integer)
        Get
            Return _idAlumnosClases
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idAlumnosClases")
            _idAlumnosClases = StructuralObject.SetValidValue(value, "idAlumnosClases")
            ReportPropertyChanged("idAlumnosClases")
        End Set
    End Property
    ''' <summary>
    ''' The six scores, Total and Porcentaje are Nullable Double, so an unset score reads as
    ''' Nothing, not 0. Any code that sums them must handle Nothing itself, because no property here
    ''' derives one value from the others.
    ''' </summary>
    Private _PuntuacionListening As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PuntuacionListening() As Nullable(Of Double)
        Get
            Return _PuntuacionListening
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("PuntuacionListening")
            _PuntuacionListening = StructuralObject.SetValidValue(value, "PuntuacionListening")
            ReportPropertyChanged("PuntuacionListening")
        End Set
    End Property
    Private _PuntuacionReading As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PuntuacionReading() As Nullable(Of Double)
        Get
            Return _PuntuacionReading
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("PuntuacionReading")
            _PuntuacionReading = StructuralObject.SetValidValue(value, "PuntuacionReading")
            ReportPropertyChanged("PuntuacionReading")
        End Set
    End Property
    Private _PuntuacionSpeaking As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PuntuacionSpeaking() As Nullable(Of Double)
        Get
            Return _PuntuacionSpeaking
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("PuntuacionSpeaking")
            _PuntuacionSpeaking = StructuralObject.SetValidValue(value, "PuntuacionSpeaking")
            ReportPropertyChanged("PuntuacionSpeaking")
        End Set
    End Property
    Private _PuntuacionWriting As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PuntuacionWriting() As Nullable(Of Double)
        Get
            Return _PuntuacionWriting
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("PuntuacionWriting")
            _PuntuacionWriting = StructuralObject.SetValidValue(value, "PuntuacionWriting")
            ReportPropertyChanged("PuntuacionWriting")
        End Set
    End Property
    Private _PuntuacionGrammar As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PuntuacionGrammar() As Nullable(Of Double)
        Get
            Return _PuntuacionGrammar
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("PuntuacionGrammar")
            _PuntuacionGrammar = StructuralObject.SetValidValue(value, "PuntuacionGrammar")
            ReportPropertyChanged("PuntuacionGrammar")
        End Set
    End Property
    Private _PuntuacionVocabulary As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PuntuacionVocabulary() As Nullable(Of Double)
        Get
            Return _PuntuacionVocabulary
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("PuntuacionVocabulary")
            _PuntuacionVocabulary = StructuralObject.SetValidValue(value, "PuntuacionVocabulary")
            ReportPropertyChanged("PuntuacionVocabulary")
        End Set
    End Property
    ''' <summary>
    ''' Total is stored exactly as assigned. Setting the six scores to 1, 2, 3, 4, 5 and 6 leaves
    ''' Total at whatever it held before, not 21.
    ''' </summary>
    Private _Total As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Total() As Nullable(Of Double)
        Get
            Return _Total
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("Total")
            _Total = StructuralObject.SetValidValue(value, "Total")
            ReportPropertyChanged("Total")
        End Set
    End Property
    ''' <summary>
    ''' Like Total, Porcentaje is a plain stored value; no setter recalculates it when a score or
    ''' Total changes.
    ''' </summary>
    Private _Porcentaje As Nullable(Of Double)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Porcentaje() As Nullable(Of Double)
        Get
            Return _Porcentaje
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("Porcentaje")
            _Porcentaje = StructuralObject.SetValidValue(value, "Porcentaje")
            ReportPropertyChanged("Porcentaje")
        End Set
    End Property
    Private _Observaciones As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            ' The True argument marks the string as nullable, so Nothing is stored rather than
            ' rejected. No length or content check is made here.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    ''' <summary>
    ''' Stored separately from the ficheros navigation property; assigning one does not change the
    ''' other in this class.
    ''' </summary>
    Private _idFichero As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idFichero() As Nullable(Of Integer)
        Get
            Return _idFichero
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idFichero")
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
        End Set
    End Property
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep this object-valued navigation property out of XML and SOAP
    ''' serialization. DataMember keeps it in data-contract serialization, where the class's
    ''' IsReference setting handles repeated references.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "precalificaciones_alumnosclases", "alumnosclases")>
    Public Property alumnosclases() As alumnosclases
        Get
            ' Looks up the reference end by its fully qualified association name and role, then
            ' returns its Value, which is Nothing when the reference holds no entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.precalificaciones_alumnosclases", "alumnosclases").Value
        End Get
        Set(ByVal value As alumnosclases)
            ' Assigning replaces the related entity through the RelationshipManager. Assigning
            ' Nothing removes the relationship rather than raising an error.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.precalificaciones_alumnosclases", "alumnosclases").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the EntityReference object itself, for calls such as Load or for reading its key.
    ''' Browsable False hides it from design-time property grids.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMember()>
    Public Property alumnosclasesReference() As EntityReference(Of alumnosclases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.precalificaciones_alumnosclases", "alumnosclases")
        End Get
        Set(ByVal value As EntityReference(Of alumnosclases))
            ' A Nothing value is ignored, so a serializer or caller that passes no reference
            ' leaves the existing one in place. A non-empty value is wired in through
            ' InitializeRelatedReference.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnosclases)("calnoriaModel.precalificaciones_alumnosclases", "alumnosclases", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same pattern as alumnosclases, over the precalificaciones_ficheros association and the
    ''' ficheros role.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "precalificaciones_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.precalificaciones_ficheros", "ficheros").Value
        End Get
        Set(ByVal value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.precalificaciones_ficheros", "ficheros").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMember()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.precalificaciones_ficheros", "ficheros")
        End Get
        Set(ByVal value As EntityReference(Of ficheros))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("calnoriaModel.precalificaciones_ficheros", "ficheros", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is the single-valued end of precalificaciones_preevaluaciones. The preevaluaciones
    ''' class exposes the same association as the EntityCollection named precalificaciones, so both
    ''' properties describe one link.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "precalificaciones_preevaluaciones", "preevaluaciones")>
    Public Property preevaluaciones() As preevaluaciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preevaluaciones)("calnoriaModel.precalificaciones_preevaluaciones", "preevaluaciones").Value
        End Get
        Set(ByVal value As preevaluaciones)
            ' Setting an entity here also puts this record in that entity's precalificaciones
            ' collection, because the RelationshipManager fixes up the other end of the
            ' association.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preevaluaciones)("calnoriaModel.precalificaciones_preevaluaciones", "preevaluaciones").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMember()>
    Public Property preevaluacionesReference() As EntityReference(Of preevaluaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preevaluaciones)("calnoriaModel.precalificaciones_preevaluaciones", "preevaluaciones")
        End Get
        Set(ByVal value As EntityReference(Of preevaluaciones))
            ' Nothing is ignored here, as in the other Reference setters.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of preevaluaciones)("calnoriaModel.precalificaciones_preevaluaciones", "preevaluaciones", value)
            End If
        End Set
    End Property
End Class
''' <summary>
''' Each instance owns a collection of precalificaciones records through the shared association. It
''' also refers to a clases entity, an enumeraciones entry and two profesores entities through
''' separate single-valued associations.
''' </summary>
<EdmEntityType(NamespaceName:="calnoriaModel", [Name]:="preevaluaciones")>
<DataContract(IsReference:=True)>
<Serializable()>
Public Class preevaluaciones
    Inherits EntityObject
    ''' <summary>
    ''' Takes the key and all seven counts because those properties are declared IsNullable False
    ''' and would otherwise stay 0 on a new object. Nullable fields and navigation properties are
    ''' left unset.
    ''' </summary>
    Public Shared Function Createpreevaluaciones(ByVal idPreEvaluacion As Integer, ByVal numeroPruebasSpeaking As Integer, ByVal numeroPruebasListening As Integer, ByVal numeroPruebasWriting As Integer, ByVal numeroPruebasReading As Integer, ByVal numeroPruebasGrammar As Integer, ByVal numeroPruebasVocabulary As Integer, ByVal numeroTotalPruebas As Integer) As preevaluaciones
        Dim preevaluaciones As New preevaluaciones()
        preevaluaciones.idPreEvaluacion = idPreEvaluacion
        preevaluaciones.NumeroPruebasSpeaking = numeroPruebasSpeaking
        preevaluaciones.NumeroPruebasListening = numeroPruebasListening
        preevaluaciones.NumeroPruebasWriting = numeroPruebasWriting
        preevaluaciones.NumeroPruebasReading = numeroPruebasReading
        preevaluaciones.NumeroPruebasGrammar = numeroPruebasGrammar
        preevaluaciones.NumeroPruebasVocabulary = numeroPruebasVocabulary
        ' NumeroTotalPruebas is stored as passed and is not checked against the six counts. Counts
        ' of 2, 3, 1, 1, 2 and 2 with a total of 10 are kept as 10, not 11.
        preevaluaciones.NumeroTotalPruebas = numeroTotalPruebas
        Return preevaluaciones
    End Function
    Private _idPreEvaluacion As Integer
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPreEvaluacion() As Integer
        Get
            Return _idPreEvaluacion
        End Get
        Set(ByVal value As Integer)
            ' Same equality guard as the precalificaciones key: reassigning the current key raises
            ' no notification, so the factory's assignment of 0 on a new object is silent.
            If (_idPreEvaluacion <> value) Then
                ReportPropertyChanging("idPreEvaluacion")
                _idPreEvaluacion = StructuralObject.SetValidValue(value, "idPreEvaluacion")
                ReportPropertyChanged("idPreEvaluacion")
            End If
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    ''' <summary>
    ''' idProfesor and idProfesorAsistente are separate scalars beside the profesores and
    ''' profesores1 navigation properties; nothing here keeps either scalar in step with its
    ''' reference.
    ''' </summary>
    Private _idProfesor As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    Private _idClase As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    ''' <summary>
    ''' idTipo is stored independently of the enumeraciones navigation property that uses the
    ''' preevaluaciones_tipo association.
    ''' </summary>
    Private _idTipo As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    Private _Observaciones As String
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    Private _idProfesorAsistente As Nullable(Of Integer)
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    ''' <summary>
    ''' The count properties are non-nullable, so SetValidValue simply returns the Integer. Any
    ''' value, including a negative one, is accepted, and notifications fire even when the count is
    ''' unchanged.
    ''' </summary>
    Private _NumeroPruebasSpeaking As Integer
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroPruebasSpeaking() As Integer
        Get
            Return _NumeroPruebasSpeaking
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("NumeroPruebasSpeaking")
            _NumeroPruebasSpeaking = StructuralObject.SetValidValue(value, "NumeroPruebasSpeaking")
            ReportPropertyChanged("NumeroPruebasSpeaking")
        End Set
    End Property
    Private _NumeroPruebasListening As Integer
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroPruebasListening() As Integer
        Get
            Return _NumeroPruebasListening
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("NumeroPruebasListening")
            _NumeroPruebasListening = StructuralObject.SetValidValue(value, "NumeroPruebasListening")
            ReportPropertyChanged("NumeroPruebasListening")
        End Set
    End Property
    Private _NumeroPruebasWriting As Integer
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroPruebasWriting() As Integer
        Get
            Return _NumeroPruebasWriting
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("NumeroPruebasWriting")
            _NumeroPruebasWriting = StructuralObject.SetValidValue(value, "NumeroPruebasWriting")
            ReportPropertyChanged("NumeroPruebasWriting")
        End Set
    End Property
    Private _NumeroPruebasReading As Integer
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroPruebasReading() As Integer
        Get
            Return _NumeroPruebasReading
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("NumeroPruebasReading")
            _NumeroPruebasReading = StructuralObject.SetValidValue(value, "NumeroPruebasReading")
            ReportPropertyChanged("NumeroPruebasReading")
        End Set
    End Property
    Private _NumeroPruebasGrammar As Integer
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroPruebasGrammar() As Integer
        Get
            Return _NumeroPruebasGrammar
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("NumeroPruebasGrammar")
            _NumeroPruebasGrammar = StructuralObject.SetValidValue(value, "NumeroPruebasGrammar")
            ReportPropertyChanged("NumeroPruebasGrammar")
        End Set
    End Property
    Private _NumeroPruebasVocabulary As Integer
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroPruebasVocabulary() As Integer
        Get
            Return _NumeroPruebasVocabulary
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("NumeroPruebasVocabulary")
            _NumeroPruebasVocabulary = StructuralObject.SetValidValue(value, "NumeroPruebasVocabulary")
            ReportPropertyChanged("NumeroPruebasVocabulary")
        End Set
    End Property
    ''' <summary>
    ''' The total is an independent column with the same setter pattern; changing a per-skill count
    ''' does not update it.
    ''' </summary>
    Private _NumeroTotalPruebas As Integer
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroTotalPruebas() As Integer
        Get
            Return _NumeroTotalPruebas
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("NumeroTotalPruebas")
            _NumeroTotalPruebas = StructuralObject.SetValidValue(value, "NumeroTotalPruebas")
            ReportPropertyChanged("NumeroTotalPruebas")
        End Set
    End Property
    ''' <summary>
    ''' Single-valued navigation over preevaluaciones_clases, using the same RelationshipManager
    ''' lookup as the other references; the idClase scalar is a separate field.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "preevaluaciones_clases", "clases")>
    Public Property clases() As clases
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.preevaluaciones_clases", "clases").Value
        End Get
        Set(ByVal value As clases)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.preevaluaciones_clases", "clases").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMember()>
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.preevaluaciones_clases", "clases")
        End Get
        Set(ByVal value As EntityReference(Of clases))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.preevaluaciones_clases", "clases", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The association is named preevaluaciones_tipo while the role and type are enumeraciones, so
    ''' the association string and the role string differ. Both must match the model's names for the
    ''' lookup to succeed.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "preevaluaciones_tipo", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.preevaluaciones_tipo", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.preevaluaciones_tipo", "enumeraciones").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMember()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.preevaluaciones_tipo", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.preevaluaciones_tipo", "enumeraciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The collection end of the association whose reference end is
    ''' precalificaciones.preevaluaciones. Both sides use the same association name with opposite
    ''' role names.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "precalificaciones_preevaluaciones", "precalificaciones")>
    Public Property precalificaciones() As EntityCollection(Of precalificaciones)
        Get
            ' The getter returns the collection object itself, so Add and Remove on it change the
            ' relationship directly, with no call to this setter.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of precalificaciones)("calnoriaModel.precalificaciones_preevaluaciones", "precalificaciones")
        End Get
        Set(ByVal value As EntityCollection(Of precalificaciones))
            ' Only a non-empty collection is used, through InitializeRelatedCollection, which
            ' installs a deserialized collection as this end. A Nothing value leaves the current
            ' collection in place.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of precalificaciones)("calnoriaModel.precalificaciones_preevaluaciones", "precalificaciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Two references share the profesores type and role name. They stay separate only because each
    ''' uses its own association name: preevaluaciones_profesor here and
    ''' preevaluaciones_profesorasistente for profesores1.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "preevaluaciones_profesor", "profesores")>
    Public Property profesores() As profesores
        Get
            ' Returns Nothing when no profesores entity is linked through
            ' preevaluaciones_profesor, even if profesores1 holds one.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.preevaluaciones_profesor", "profesores").Value
        End Get
        Set(ByVal value As profesores)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.preevaluaciones_profesor", "profesores").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMember()>
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.preevaluaciones_profesor", "profesores")
        End Get
        Set(ByVal value As EntityReference(Of profesores))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.preevaluaciones_profesor", "profesores", value)
            End If
        End Set
    End Property
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "preevaluaciones_profesorasistente", "profesores")>
    Public Property profesores1() As profesores
        Get
            ' Reads through the preevaluaciones_profesorasistente association. If this string
            ' matched the one in profesores, both properties would read and write the same link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.preevaluaciones_profesorasistente", "profesores").Value
        End Get
        Set(ByVal value As profesores)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.preevaluaciones_profesorasistente", "profesores").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMember()>
    Public Property profesores1Reference() As EntityReference(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.preevaluaciones_profesorasistente", "profesores")
        End Get
        Set(ByVal value As EntityReference(Of profesores))
            ' Ignores Nothing, like every other Reference setter in both classes.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.preevaluaciones_profesorasistente", "profesores", value)
            End If
        End Set
    End Property
End Class
