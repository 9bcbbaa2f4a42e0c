Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Maps this class to the "historialrecibos" entity type of calnoriaModel, so the Entity Framework
''' object context can materialize and track it. Serializable allows binary serialization, and
''' DataContract with IsReference set to True makes the data contract serializer keep shared
''' instances as references, so an entity reachable twice through navigation properties is written
''' once and cycles do not loop.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="historialrecibos"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class historialrecibos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
'''<summary>
''' Crear un nuevo objeto historialrecibos.
'''</summary>
'''<param name="idhistorialrecibo">Valor inicial de la propiedad idhistorialrecibo</param>
    Public Shared Function Createhistorialrecibos(ByVal idhistorialrecibo As Global.System.Int32) As historialrecibos
        ' Builds a detached entity with only its key set, for example Createhistorialrecibos(5)
        ' returns an object whose idhistorialrecibo is 5 while idRecibo, idTipo, Detalles and both
        ' dates stay Nothing until assigned; the caller still has to add it to a context for it to
        ' be saved.
        Dim historialrecibo As New historialrecibos()
        historialrecibo.idhistorialrecibo = idhistorialrecibo
        Return historialrecibo
    End Function

#Region "Propiedades primitivas"
''' <summary>
''' Entity key of the type, so it is declared non-nullable and is the value the context uses to tell
''' instances apart.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
 DataMemberAttribute()>  _
    Public Property idhistorialrecibo() As Integer
        Get
            Return _idhistorialrecibo
        End Get
        Set
            ' Assigning the value the key already holds is skipped, so an unchanged key never
            ' reaches ReportPropertyChanging and the change tracker never sees it as edited.
            If (_idhistorialrecibo <> value) Then
                ' Changing is reported before the field is written so the tracker and any
                ' PropertyChanging listeners can still read the old value; Changed follows the
                ' write so listeners see the new one.
                ReportPropertyChanging("idhistorialrecibo")
                ' For a non-nullable Integer, SetValidValue has nothing to reject and hands the
                ' value back, which is what gets stored.
                _idhistorialrecibo = StructuralObject.SetValidValue(value, "idhistorialrecibo")
                ReportPropertyChanged("idhistorialrecibo")
            End If
        End Set
    End Property
    Private _idhistorialrecibo As Integer

''' <summary>
''' Nullable Integer column; Nothing means no value. Unlike the key setter, this one has no equality
''' check, so every assignment raises both notifications even when the value is the same.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property idRecibo() As Global.System.Nullable(Of Integer)
        Get
            Return _idRecibo
        End Get
        Set
            ' The Changing, write, Changed order is the same in every scalar setter here; keeping
            ' it lets the tracker capture the original value before the field is overwritten.
            ReportPropertyChanging("idRecibo")
            _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            ReportPropertyChanged("idRecibo")
        End Set
    End Property
    Private _idRecibo As Global.System.Nullable(Of Integer)

''' <summary>
''' Nullable Integer; the shown code does not tie it to the enumeraciones reference below, so
''' setting one does not update the other within this class.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property idTipo() As Global.System.Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set
            ' Notifications fire on each assignment, including Nothing, because there is no
            ' comparison with the stored value.
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Global.System.Nullable(Of Integer)

''' <summary>
''' Free-text column that may be Nothing, as the IsNullable:=true attribute states.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property Detalles() As Global.System.String
        Get
            Return _Detalles
        End Get
        Set
            ReportPropertyChanging("Detalles")
            ' The True argument tells SetValidValue that Nothing is allowed; with False, assigning
            ' Nothing would raise a ConstraintException instead of storing it, so this flag must
            ' agree with IsNullable in the attribute above.
            _Detalles = StructuralObject.SetValidValue(value, true, "Detalles")
            ReportPropertyChanged("Detalles")
        End Set
    End Property
    Private _Detalles As Global.System.String

''' <summary>
''' Nullable date; assigning Nothing clears it rather than storing a default date.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property FechaHistorial() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaHistorial
        End Get
        Set
            ReportPropertyChanging("FechaHistorial")
            _FechaHistorial = StructuralObject.SetValidValue(value, "FechaHistorial")
            ReportPropertyChanged("FechaHistorial")
        End Set
    End Property
    Private _FechaHistorial As Global.System.Nullable(Of Global.System.DateTime)

''' <summary>
''' Second nullable date held apart from FechaHistorial; nothing in this class relates the two
''' values or orders them.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property FechaValor() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaValor
        End Get
        Set
            ReportPropertyChanging("FechaValor")
            _FechaValor = StructuralObject.SetValidValue(value, "FechaValor")
            ReportPropertyChanged("FechaValor")
        End Set
    End Property
    Private _FechaValor As Global.System.Nullable(Of Global.System.DateTime)

#End Region

#Region "Propiedades de navegación"
''' <summary>
''' XmlIgnore and SoapIgnore keep the XML and SOAP serializers from following into the related
''' entity, while DataMember lets data contract serialization include it, relying on IsReference to
''' handle the back links.
''' </summary>
<XmlIgnoreAttribute(),  _
 SoapIgnoreAttribute(),  _
 DataMemberAttribute(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "historialrecibos_tipo", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Reads the related enumeraciones through the relationship manager using the
            ' relationship "calnoriaModel.historialrecibos_tipo" and role "enumeraciones"; these
            ' strings must match the attribute above and the model, or the lookup fails at run
            ' time. Returns Nothing when no related entity is set or loaded.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.historialrecibos_tipo", "enumeraciones").Value
        End Get
        Set
            ' Setting the reference's Value attaches the given entity to the relationship, and
            ' assigning Nothing removes the link.
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.historialrecibos_tipo", "enumeraciones").Value = value
        End Set
    End Property
''' <summary>
''' Hidden from property browsers through Browsable(False); it exposes the EntityReference object
''' itself, for calls such as loading the related row or reading its key.
''' </summary>
<BrowsableAttribute(false),  _
 DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' Returns the same EntityReference that the enumeraciones property reads and writes,
            ' so both views stay in step.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.historialrecibos_tipo", "enumeraciones")
        End Get
        Set
            ' A Nothing assignment is ignored and leaves the current reference in place; only a
            ' real EntityReference is handed to InitializeRelatedReference, as when a deserialized
            ' reference is set back on the entity.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.historialrecibos_tipo", "enumeraciones", value)
            End If
        End Set
    End Property

''' <summary>
''' Second single-valued relationship, linking to a recibos entity through
''' "historialrecibos_recibos".
''' </summary>
<XmlIgnoreAttribute(),  _
 SoapIgnoreAttribute(),  _
 DataMemberAttribute(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "historialrecibos_recibos", "recibos")>  _
    Public Property recibos() As recibos
        Get
            ' Same lookup pattern as enumeraciones, with relationship
            ' "calnoriaModel.historialrecibos_recibos" and role "recibos"; both strings must stay
            ' in line with the attribute.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("calnoriaModel.historialrecibos_recibos", "recibos").Value
        End Get
        Set
            ' Assigning Nothing detaches the recibos link; assigning an entity replaces any
            ' previous one.
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("calnoriaModel.historialrecibos_recibos", "recibos").Value = value
        End Set
    End Property
<BrowsableAttribute(false),  _
 DataMemberAttribute()>  _
    Public Property recibosReference() As EntityReference(Of recibos)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("calnoriaModel.historialrecibos_recibos", "recibos")
        End Get
        Set
            ' Nothing is skipped so that clearing this property cannot drop the reference object
            ' the relationship manager holds.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of recibos)("calnoriaModel.historialrecibos_recibos", "recibos", value)
            End If
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Maps this class to the "informaciongeneralviajes" entity type, with the same serialization
''' settings as the other entity classes here.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="informaciongeneralviajes"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class informaciongeneralviajes
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
'''<summary>
''' Crear un nuevo objeto informaciongeneralviajes.
'''</summary>
'''<param name="idInformacion">Valor inicial de la propiedad idInformacion</param>
'''<param name="idTipo">Valor inicial de la propiedad idTipo</param>
    Public Shared Function Createinformaciongeneralviajes(ByVal idInformacion As Global.System.Int32, ByVal idTipo As Global.System.Int32) As informaciongeneralviajes
        ' Both arguments are required because idInformacion is the key and idTipo is the other
        ' non-nullable column; for example Createinformaciongeneralviajes(3, 2) gives
        ' idInformacion 3 and idTipo 2, with Descripcion, Fecha and idGrupo left Nothing.
        Dim informaciongeneralviaje As New informaciongeneralviajes()
        informaciongeneralviaje.idInformacion = idInformacion
        ' Goes through the idTipo setter, so the change notifications are raised even on this new,
        ' untracked object.
        informaciongeneralviaje.idTipo = idTipo
        Return informaciongeneralviaje
    End Function

#Region "Propiedades primitivas"
''' <summary>
''' Key of the type; non-nullable like every key here.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
 DataMemberAttribute()>  _
    Public Property idInformacion() As Integer
        Get
            Return _idInformacion
        End Get
        Set
            ' Equal values are skipped so that re-assigning the key is not reported as a change.
            If (_idInformacion <> value) Then
                ReportPropertyChanging("idInformacion")
                _idInformacion = StructuralObject.SetValidValue(value, "idInformacion")
                ReportPropertyChanged("idInformacion")
            End If
        End Set
    End Property
    Private _idInformacion As Integer

''' <summary>
''' Nullable text; the True passed to SetValidValue below is what lets Nothing through.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property Descripcion() As Global.System.String
        Get
            Return _Descripcion
        End Get
        Set
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String

''' <summary>
''' Nullable date; Nothing leaves it unset.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _Fecha
        End Get
        Set
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)

''' <summary>
''' Nullable Integer; no code in this class keeps it in step with the gruposalumnos reference.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property idGrupo() As Global.System.Nullable(Of Integer)
        Get
            Return _idGrupo
        End Get
        Set
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Global.System.Nullable(Of Integer)

''' <summary>
''' Non-nullable Integer, so a new instance built with New instead of the factory starts with 0 here
''' until it is assigned.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
 DataMemberAttribute()>  _
    Public Property idTipo() As Integer
        Get
            Return _idTipo
        End Get
        Set
            ' No equality check on this non-key column, so the notifications are raised on every
            ' assignment.
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Integer

#End Region

#Region "Propiedades de navegación"
''' <summary>
''' Only navigation property of this type, linking to gruposalumnos through
''' "informaciongeneralviajes_gruposalumnos".
''' </summary>
<XmlIgnoreAttribute(),  _
 SoapIgnoreAttribute(),  _
 DataMemberAttribute(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "informaciongeneralviajes_gruposalumnos", "gruposalumnos")>  _
    Public Property gruposalumnos() As gruposalumnos
        Get
            ' Returns the related gruposalumnos, or Nothing when none is set or loaded; the
            ' relationship and role strings must match the attribute.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.informaciongeneralviajes_gruposalumnos", "gruposalumnos").Value
        End Get
        Set
            ' Assigning Nothing removes the link; assigning an entity sets it as the single
            ' related group.
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.informaciongeneralviajes_gruposalumnos", "gruposalumnos").Value = value
        End Set
    End Property
<BrowsableAttribute(false),  _
 DataMemberAttribute()>  _
    Public Property gruposalumnosReference() As EntityReference(Of gruposalumnos)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.informaciongeneralviajes_gruposalumnos", "gruposalumnos")
        End Get
        Set
            ' A Nothing value is ignored, so the existing reference object survives a null
            ' assignment.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposalumnos)("calnoriaModel.informaciongeneralviajes_gruposalumnos", "gruposalumnos", value)
            End If
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Maps this class to the "informesacademicos" entity type; unlike the other types here it has
''' three single-valued relationships, to alumnos, plantillas and usuarios.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="informesacademicos"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class informesacademicos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
'''<summary>
''' Crear un nuevo objeto informesacademicos.
'''</summary>
'''<param name="idInforme">Valor inicial de la propiedad idInforme</param>
    Public Shared Function Createinformesacademicos(ByVal idInforme As Global.System.Int32) As informesacademicos
        ' Sets only the key; for example Createinformesacademicos(10) returns an entity with
        ' idInforme 10 and Observaciones, Fecha, Fichero, idAlumno, idPlantilla and idUsuario all
        ' Nothing.
        Dim informesacademico As New informesacademicos()
        informesacademico.idInforme = idInforme
        Return informesacademico
    End Function

#Region "Propiedades primitivas"
''' <summary>
''' Key of the type; its setter is the only one in this class that compares before reporting.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
 DataMemberAttribute()>  _
    Public Property idInforme() As Integer
        Get
            Return _idInforme
        End Get
        Set
            ' Skipping equal values keeps an unchanged key out of the change tracker.
            If (_idInforme <> value) Then
                ReportPropertyChanging("idInforme")
                _idInforme = StructuralObject.SetValidValue(value, "idInforme")
                ReportPropertyChanged("idInforme")
            End If
        End Set
    End Property
    Private _idInforme As Integer

''' <summary>
''' Nullable free text; Nothing is accepted because True is passed to SetValidValue.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property Observaciones() As Global.System.String
        Get
            Return _Observaciones
        End Get
        Set
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String

<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _Fecha
        End Get
        Set
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)

''' <summary>
''' Nullable binary content; it may hold Nothing as well as an array of any length, including zero.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property Fichero() As Global.System.Byte()
        Get
            ' Unlike the other getters, this one reads the field through
            ' StructuralObject.GetValidValue instead of returning it directly, the pattern used
            ' for byte-array properties.
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set
            ReportPropertyChanging("Fichero")
            ' The True argument allows Nothing to be stored; without it, clearing the content
            ' would throw.
            _Fichero = StructuralObject.SetValidValue(value, true, "Fichero")
            ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()

''' <summary>
''' Nullable Integer; this class does not keep it in step with the alumnos reference.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property idAlumno() As Global.System.Nullable(Of Integer)
        Get
            Return _idAlumno
        End Get
        Set
            ReportPropertyChanging("idAlumno")
            _idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
        End Set
    End Property
    Private _idAlumno As Global.System.Nullable(Of Integer)

''' <summary>
''' Nullable Integer; separate from the plantillas navigation property as far as this class goes.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property idPlantilla() As Global.System.Nullable(Of Integer)
        Get
            Return _idPlantilla
        End Get
        Set
            ReportPropertyChanging("idPlantilla")
            _idPlantilla = StructuralObject.SetValidValue(value, "idPlantilla")
            ReportPropertyChanged("idPlantilla")
        End Set
    End Property
    Private _idPlantilla As Global.System.Nullable(Of Integer)

''' <summary>
''' Nullable Integer; separate from the usuarios navigation property as far as this class goes.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property idUsuario() As Global.System.Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Integer)

#End Region

#Region "Propiedades de navegación"
''' <summary>
''' Link to alumnos through "informesacademicos_alumnos"; ignored by the XML and SOAP serializers
''' and included by data contract serialization.
''' </summary>
<XmlIgnoreAttribute(),  _
 SoapIgnoreAttribute(),  _
 DataMemberAttribute(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "informesacademicos_alumnos", "alumnos")>  _
    Public Property alumnos() As alumnos
        Get
            ' Returns the related alumnos, or Nothing when none is set or loaded; the two strings
            ' must match the attribute.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.informesacademicos_alumnos", "alumnos").Value
        End Get
        Set
            ' Assigning Nothing detaches the alumnos link.
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.informesacademicos_alumnos", "alumnos").Value = value
        End Set
    End Property
<BrowsableAttribute(false),  _
 DataMemberAttribute()>  _
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.informesacademicos_alumnos", "alumnos")
        End Get
        Set
            ' Nothing is ignored so clearing this property never drops the reference object.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.informesacademicos_alumnos", "alumnos", value)
            End If
        End Set
    End Property

''' <summary>
''' Link to plantillas through "informesacademicos_plantillas", with the same serialization settings
''' as alumnos.
''' </summary>
<XmlIgnoreAttribute(),  _
 SoapIgnoreAttribute(),  _
 DataMemberAttribute(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "informesacademicos_plantillas", "plantillas")>  _
    Public Property plantillas() As plantillas
        Get
            ' Returns the related plantillas, or Nothing when none is set or loaded.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of plantillas)("calnoriaModel.informesacademicos_plantillas", "plantillas").Value
        End Get
        Set
            ' Assigning Nothing detaches the plantillas link.
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of plantillas)("calnoriaModel.informesacademicos_plantillas", "plantillas").Value = value
        End Set
    End Property
<BrowsableAttribute(false),  _
 DataMemberAttribute()>  _
    Public Property plantillasReference() As EntityReference(Of plantillas)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of plantillas)("calnoriaModel.informesacademicos_plantillas", "plantillas")
        End Get
        Set
            ' Skips Nothing and otherwise hands the given reference to InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of plantillas)("calnoriaModel.informesacademicos_plantillas", "plantillas", value)
            End If
        End Set
    End Property

''' <summary>
''' Link to usuarios through "informesacademicos_usuarios", with the same serialization settings as
''' the other links.
''' </summary>
<XmlIgnoreAttribute(),  _
 SoapIgnoreAttribute(),  _
 DataMemberAttribute(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "informesacademicos_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            ' Returns the related usuarios, or Nothing when none is set or loaded.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.informesacademicos_usuarios", "usuarios").Value
        End Get
        Set
            ' Assigning Nothing detaches the usuarios link.
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.informesacademicos_usuarios", "usuarios").Value = value
        End Set
    End Property
<BrowsableAttribute(false),  _
 DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.informesacademicos_usuarios", "usuarios")
        End Get
        Set
            ' Skips Nothing, so the reference object already held for this relationship stays in
            ' place.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.informesacademicos_usuarios", "usuarios", value)
            End If
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Maps this class to the "lecciones_obsoleto" entity type of calnoriaModel; its only relationship
''' is named "lecciones_libros", which is not derived from the class name, so those strings must be
''' kept as they stand.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="lecciones_obsoleto"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class lecciones_obsoleto
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
'''<summary>
''' Crear un nuevo objeto lecciones_obsoleto.
'''</summary>
'''<param name="idLeccion">Valor inicial de la propiedad idLeccion</param>
    Public Shared Function Createlecciones_obsoleto(ByVal idLeccion As Global.System.Int32) As lecciones_obsoleto
        ' Sets only the key; for example Createlecciones_obsoleto(7) gives idLeccion 7 with
        ' Leccion, Fichero, idLibro and NombreFichero left Nothing.
        Dim lecciones_obsoleto1 As New lecciones_obsoleto()
        lecciones_obsoleto1.idLeccion = idLeccion
        Return lecciones_obsoleto1
    End Function

#Region "Propiedades primitivas"
''' <summary>
''' Key of the type; non-nullable.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
 DataMemberAttribute()>  _
    Public Property idLeccion() As Integer
        Get
            Return _idLeccion
        End Get
        Set
            ' Equal values are skipped so that re-assigning the key is not reported.
            If (_idLeccion <> value) Then
                ReportPropertyChanging("idLeccion")
                _idLeccion = StructuralObject.SetValidValue(value, "idLeccion")
                ReportPropertyChanged("idLeccion")
            End If
        End Set
    End Property
    Private _idLeccion As Integer

''' <summary>
''' Nullable text; the True passed to SetValidValue below lets Nothing through.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property Leccion() As Global.System.String
        Get
            Return _Leccion
        End Get
        Set
            ReportPropertyChanging("Leccion")
            _Leccion = StructuralObject.SetValidValue(value, true, "Leccion")
            ReportPropertyChanged("Leccion")
        End Set
    End Property
    Private _Leccion As Global.System.String

''' <summary>
''' Nullable binary content, handled like Fichero in informesacademicos.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property Fichero() As Global.System.Byte()
        Get
            ' Read through StructuralObject.GetValidValue rather than returned straight from the
            ' field.
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set
            ReportPropertyChanging("Fichero")
            ' True lets Nothing be stored, so the content can be cleared.
            _Fichero = StructuralObject.SetValidValue(value, true, "Fichero")
            ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()

''' <summary>
''' Nullable Integer; this class does not keep it in step with the libros reference.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property idLibro() As Global.System.Nullable(Of Integer)
        Get
            Return _idLibro
        End Get
        Set
            ReportPropertyChanging("idLibro")
            _idLibro = StructuralObject.SetValidValue(value, "idLibro")
            ReportPropertyChanged("idLibro")
        End Set
    End Property
    Private _idLibro As Global.System.Nullable(Of Integer)

''' <summary>
''' Nullable text held next to Fichero; no code here keeps the name and the content consistent, so
''' callers must set both together.
''' </summary>
<System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
 DataMemberAttribute()>  _
    Public Property NombreFichero() As Global.System.String
        Get
            Return _NombreFichero
        End Get
        Set
            ReportPropertyChanging("NombreFichero")
            ' Notifications fire on every assignment, with no comparison against the stored name.
            _NombreFichero = StructuralObject.SetValidValue(value, true, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As Global.System.String

#End Region

#Region "Propiedades de navegación"
''' <summary>
''' Link to libros through the relationship "lecciones_libros"; ignored by XML and SOAP
''' serialization and included by data contract serialization.
''' </summary>
<XmlIgnoreAttribute(),  _
 SoapIgnoreAttribute(),  _
 DataMemberAttribute(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "lecciones_libros", "libros")>  _
    Public Property libros() As libros
        Get
            ' Returns the related libros, or Nothing when none is set or loaded;
            ' "calnoriaModel.lecciones_libros" and "libros" must match the attribute and the
            ' model.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.lecciones_libros", "libros").Value
        End Get
        Set
            ' Assigning Nothing removes the link to libros.
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.lecciones_libros", "libros").Value = value
        End Set
    End Property
<BrowsableAttribute(false),  _
 DataMemberAttribute()>  _
    Public Property librosReference() As EntityReference(Of libros)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.lecciones_libros", "libros")
        End Get
        Set
            ' Nothing is ignored; only a real EntityReference is passed to
            ' InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of libros)("calnoriaModel.lecciones_libros", "libros", value)
            End If
        End Set
    End Property

#End Region

End Class
