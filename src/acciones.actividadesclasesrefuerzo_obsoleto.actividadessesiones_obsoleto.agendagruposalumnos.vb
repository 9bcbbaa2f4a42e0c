Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' Maps the calnoriaModel "acciones" entity onto an EntityObject, so every scalar setter reports
''' its change to the context's change tracker. IsReference:=True on the DataContract lets a graph
''' that reaches the same instance twice serialize it once.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="acciones"),  _
 [Serializable](),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class acciones
    Inherits EntityObject
    ''' <summary>
    ''' Only the key is assigned, so Accion, Parametros, Respuesta and FechaEjecucion start as
    ''' Nothing. With idAccion 0 the key setter's equality check skips both notifications, because a
    ''' new instance already holds 0.
    ''' </summary>
    Public Shared Function Createacciones(ByVal idAccion As Integer) As acciones
        Dim acciones As acciones = New acciones
        acciones.idAccion = idAccion
        Return acciones
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAccion() As Integer
        Get
            Return Me._idAccion
        End Get
        Set
            ' The guard keeps an unchanged key from being reported. The tracker refuses a reported
            ' key change on an entity it already tracks, so set idAccion before the entity is
            ' attached. Writing the same value back does nothing.
            If (Me._idAccion <> value) Then
                ' Changing must come before the field write and Changed after it. The tracker
                ' captures the original value on the first call and expects the pair in that
                ' order.
                Me.ReportPropertyChanging("idAccion")
                Me._idAccion = StructuralObject.SetValidValue(value, "idAccion")
                Me.ReportPropertyChanged("idAccion")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0 on every new instance. The setter's equality check compares against that value
    ''' on the first assignment.
    ''' </summary>
    Private _idAccion As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Accion() As String
        Get
            Return Me._Accion
        End Get
        Set
            ' Non-key setters have no equality check, so assigning the current value still raises
            ' both notifications.
            Me.ReportPropertyChanging("Accion")
            ' The True argument permits Nothing, so Nothing is stored as Nothing rather than as an
            ' empty string. Any text, empty included, passes unchanged.
            Me._Accion = StructuralObject.SetValidValue(value, true, "Accion")
            Me.ReportPropertyChanged("Accion")
        End Set
    End Property
    Private _Accion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Parametros() As String
        Get
            Return Me._Parametros
        End Get
        Set
            Me.ReportPropertyChanging("Parametros")
            ' Parametros and Respuesta are kept as plain text. Nothing here parses them or ties
            ' either one to Accion.
            Me._Parametros = StructuralObject.SetValidValue(value, true, "Parametros")
            Me.ReportPropertyChanged("Parametros")
        End Set
    End Property
    Private _Parametros As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Respuesta() As String
        Get
            Return Me._Respuesta
        End Get
        Set
            Me.ReportPropertyChanging("Respuesta")
            Me._Respuesta = StructuralObject.SetValidValue(value, true, "Respuesta")
            Me.ReportPropertyChanged("Respuesta")
        End Set
    End Property
    Private _Respuesta As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEjecucion() As System.Nullable(Of Date)
        Get
            Return Me._FechaEjecucion
        End Get
        Set
            Me.ReportPropertyChanging("FechaEjecucion")
            ' Nothing means no date is recorded. The value is not checked against any other
            ' member.
            Me._FechaEjecucion = StructuralObject.SetValidValue(value, "FechaEjecucion")
            Me.ReportPropertyChanged("FechaEjecucion")
        End Set
    End Property
    Private _FechaEjecucion As System.Nullable(Of Date)
    
End Class

''' <summary>
''' Maps "actividadesclasesrefuerzo_obsoleto". Besides its scalars, it carries two single-valued
''' navigation properties, and each is backed by a named relationship in calnoriaModel.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="actividadesclasesrefuerzo_obsoleto"),  _
 [Serializable](),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class actividadesclasesrefuerzo_obsoleto
    Inherits EntityObject
    ''' <summary>
    ''' The factory takes the key plus every member declared IsNullable:=false, which are the four
    ''' Booleans and Minutos. idClaseRefuerzo, Descripcion and idTipoAgrupamiento stay Nothing. Each
    ''' value goes through its setter, so notifications fire on the new instance.
    ''' </summary>
    Public Shared Function Createactividadesclasesrefuerzo_obsoleto(ByVal idActividadClasesRefuerzo As Integer, ByVal reading As Boolean, ByVal writing As Boolean, ByVal listening As Boolean, ByVal speaking As Boolean, ByVal minutos As Integer) As actividadesclasesrefuerzo_obsoleto
        Dim actividadesclasesrefuerzo_obsoleto As actividadesclasesrefuerzo_obsoleto = New actividadesclasesrefuerzo_obsoleto
        actividadesclasesrefuerzo_obsoleto.idActividadClasesRefuerzo = idActividadClasesRefuerzo
        actividadesclasesrefuerzo_obsoleto.Reading = reading
        actividadesclasesrefuerzo_obsoleto.Writing = writing
        actividadesclasesrefuerzo_obsoleto.Listening = listening
        actividadesclasesrefuerzo_obsoleto.Speaking = speaking
        actividadesclasesrefuerzo_obsoleto.Minutos = minutos
        Return actividadesclasesrefuerzo_obsoleto
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idActividadClasesRefuerzo() As Integer
        Get
            Return Me._idActividadClasesRefuerzo
        End Get
        Set
            ' This is the same key guard as in acciones. Set idActividadClasesRefuerzo before
            ' attaching, because a reported key change on a tracked entity is refused.
            If (Me._idActividadClasesRefuerzo <> value) Then
                Me.ReportPropertyChanging("idActividadClasesRefuerzo")
                Me._idActividadClasesRefuerzo = StructuralObject.SetValidValue(value, "idActividadClasesRefuerzo")
                Me.ReportPropertyChanged("idActividadClasesRefuerzo")
            End If
        End Set
    End Property
    Private _idActividadClasesRefuerzo As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idClaseRefuerzo() As System.Nullable(Of Integer)
        Get
            Return Me._idClaseRefuerzo
        End Get
        Set
            ' idClaseRefuerzo is a plain field here. This setter does not touch the clasesrefuerzo
            ' relationship, and the clasesrefuerzo setter does not touch this field, so the two
            ' are written separately.
            Me.ReportPropertyChanging("idClaseRefuerzo")
            Me._idClaseRefuerzo = StructuralObject.SetValidValue(value, "idClaseRefuerzo")
            Me.ReportPropertyChanged("idClaseRefuerzo")
        End Set
    End Property
    Private _idClaseRefuerzo As System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' Descripcion passes True, so Nothing is accepted and kept as Nothing.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Reading() As Boolean
        Get
            Return Me._Reading
        End Get
        Set
            Me.ReportPropertyChanging("Reading")
            ' The four skill flags are independent. Any combination is accepted, all False
            ' included.
            Me._Reading = StructuralObject.SetValidValue(value, "Reading")
            Me.ReportPropertyChanged("Reading")
        End Set
    End Property
    Private _Reading As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Writing() As Boolean
        Get
            Return Me._Writing
        End Get
        Set
            Me.ReportPropertyChanging("Writing")
            Me._Writing = StructuralObject.SetValidValue(value, "Writing")
            Me.ReportPropertyChanged("Writing")
        End Set
    End Property
    Private _Writing As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Listening() As Boolean
        Get
            Return Me._Listening
        End Get
        Set
            Me.ReportPropertyChanging("Listening")
            Me._Listening = StructuralObject.SetValidValue(value, "Listening")
            Me.ReportPropertyChanged("Listening")
        End Set
    End Property
    Private _Listening As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Speaking() As Boolean
        Get
            Return Me._Speaking
        End Get
        Set
            Me.ReportPropertyChanging("Speaking")
            Me._Speaking = StructuralObject.SetValidValue(value, "Speaking")
            Me.ReportPropertyChanged("Speaking")
        End Set
    End Property
    Private _Speaking As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Minutos() As Integer
        Get
            Return Me._Minutos
        End Get
        Set
            Me.ReportPropertyChanging("Minutos")
            ' Minutos accepts any Integer, zero and negatives included, because nothing here
            ' limits the range.
            Me._Minutos = StructuralObject.SetValidValue(value, "Minutos")
            Me.ReportPropertyChanged("Minutos")
        End Set
    End Property
    Private _Minutos As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipoAgrupamiento() As System.Nullable(Of Integer)
        Get
            Return Me._idTipoAgrupamiento
        End Get
        Set
            Me.ReportPropertyChanging("idTipoAgrupamiento")
            ' As with idClaseRefuerzo, this class does not keep this field and the enumeraciones
            ' navigation property in step.
            Me._idTipoAgrupamiento = StructuralObject.SetValidValue(value, "idTipoAgrupamiento")
            Me.ReportPropertyChanged("idTipoAgrupamiento")
        End Set
    End Property
    Private _idTipoAgrupamiento As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the XML and SOAP serializers from walking the relationship,
    ''' while DataMember leaves it in DataContract serialization.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "actividadesclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo")>  _
    Public Property clasesrefuerzo() As clasesrefuerzo
        Get
            ' Value is Nothing when no clasesrefuerzo is related, or when the related one has not
            ' been loaded into the context.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.actividadesclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo").Value
        End Get
        Set
            ' Assigning Nothing removes the link. The relationship name and role must match the
            ' attribute above, or the lookup fails at run time.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.actividadesclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property clasesrefuerzoReference() As EntityReference(Of clasesrefuerzo)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.actividadesclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo")
        End Get
        Set
            ' A Nothing value is ignored and the current reference stays. The setter lets
            ' DataContract deserialization restore the reference. To point at another
            ' clasesrefuerzo, assign clasesrefuerzo instead.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clasesrefuerzo)("calnoriaModel.actividadesclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "actividadesclasesrefuerzo_tipoagrupamiento", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' The target type is enumeraciones, but the link is identified by the relationship
            ' actividadesclasesrefuerzo_tipoagrupamiento, not by the type. That name must be
            ' identical in the getter, the setter, the reference property and the attribute.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.actividadesclasesrefuerzo_tipoagrupamiento", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.actividadesclasesrefuerzo_tipoagrupamiento", "enumeraciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.actividadesclasesrefuerzo_tipoagrupamiento", "enumeraciones")
        End Get
        Set
            ' As with clasesrefuerzoReference, Nothing is ignored and the existing reference is
            ' kept.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.actividadesclasesrefuerzo_tipoagrupamiento", "enumeraciones", value)
            End If
        End Set
    End Property
    
End Class

''' <summary>
''' Maps "actividadessesiones_obsoleto". Its scalar layout is the same as
''' actividadesclasesrefuerzo_obsoleto, but it navigates to sesionesclases_obsoleto instead of
''' clasesrefuerzo.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="actividadessesiones_obsoleto"),  _
 [Serializable](),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class actividadessesiones_obsoleto
    Inherits EntityObject
    ''' <summary>
    ''' Takes the key and every non-nullable member. idSesionClase, Descripcion and
    ''' idTipoAgrupamiento are left Nothing. With idActividad 0 the key setter reports nothing.
    ''' </summary>
    Public Shared Function Createactividadessesiones_obsoleto(ByVal idActividad As Integer, ByVal reading As Boolean, ByVal writing As Boolean, ByVal listening As Boolean, ByVal speaking As Boolean, ByVal minutos As Integer) As actividadessesiones_obsoleto
        Dim actividadessesiones_obsoleto As actividadessesiones_obsoleto = New actividadessesiones_obsoleto
        actividadessesiones_obsoleto.idActividad = idActividad
        actividadessesiones_obsoleto.Reading = reading
        actividadessesiones_obsoleto.Writing = writing
        actividadessesiones_obsoleto.Listening = listening
        actividadessesiones_obsoleto.Speaking = speaking
        actividadessesiones_obsoleto.Minutos = minutos
        Return actividadessesiones_obsoleto
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idActividad() As Integer
        Get
            Return Me._idActividad
        End Get
        Set
            ' Key guard: an equal value returns without reporting. Set the key before the entity
            ' is tracked, because a reported key change is refused afterwards.
            If (Me._idActividad <> value) Then
                Me.ReportPropertyChanging("idActividad")
                Me._idActividad = StructuralObject.SetValidValue(value, "idActividad")
                Me.ReportPropertyChanged("idActividad")
            End If
        End Set
    End Property
    Private _idActividad As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idSesionClase() As System.Nullable(Of Integer)
        Get
            Return Me._idSesionClase
        End Get
        Set
            ' idSesionClase and the sesionesclases_obsoleto navigation property are separate
            ' members. Changing one here leaves the other as it was.
            Me.ReportPropertyChanging("idSesionClase")
            Me._idSesionClase = StructuralObject.SetValidValue(value, "idSesionClase")
            Me.ReportPropertyChanged("idSesionClase")
        End Set
    End Property
    Private _idSesionClase As System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Reading() As Boolean
        Get
            Return Me._Reading
        End Get
        Set
            Me.ReportPropertyChanging("Reading")
            ' Reading, Writing, Listening and Speaking are stored independently, so any mix of
            ' flags is valid.
            Me._Reading = StructuralObject.SetValidValue(value, "Reading")
            Me.ReportPropertyChanged("Reading")
        End Set
    End Property
    Private _Reading As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Writing() As Boolean
        Get
            Return Me._Writing
        End Get
        Set
            Me.ReportPropertyChanging("Writing")
            Me._Writing = StructuralObject.SetValidValue(value, "Writing")
            Me.ReportPropertyChanged("Writing")
        End Set
    End Property
    Private _Writing As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Listening() As Boolean
        Get
            Return Me._Listening
        End Get
        Set
            Me.ReportPropertyChanging("Listening")
            Me._Listening = StructuralObject.SetValidValue(value, "Listening")
            Me.ReportPropertyChanged("Listening")
        End Set
    End Property
    Private _Listening As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Speaking() As Boolean
        Get
            Return Me._Speaking
        End Get
        Set
            Me.ReportPropertyChanging("Speaking")
            Me._Speaking = StructuralObject.SetValidValue(value, "Speaking")
            Me.ReportPropertyChanged("Speaking")
        End Set
    End Property
    Private _Speaking As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Minutos() As Integer
        Get
            Return Me._Minutos
        End Get
        Set
            Me.ReportPropertyChanging("Minutos")
            ' Minutos is not range-checked, so 0 or a negative count is stored as given.
            Me._Minutos = StructuralObject.SetValidValue(value, "Minutos")
            Me.ReportPropertyChanged("Minutos")
        End Set
    End Property
    Private _Minutos As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipoAgrupamiento() As System.Nullable(Of Integer)
        Get
            Return Me._idTipoAgrupamiento
        End Get
        Set
            Me.ReportPropertyChanging("idTipoAgrupamiento")
            Me._idTipoAgrupamiento = StructuralObject.SetValidValue(value, "idTipoAgrupamiento")
            Me.ReportPropertyChanged("idTipoAgrupamiento")
        End Set
    End Property
    Private _idTipoAgrupamiento As System.Nullable(Of Integer)
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "actividadessesiones_sesionesclases", "sesionesclases_obsoleto")>  _
    Public Property sesionesclases_obsoleto() As sesionesclases_obsoleto
        Get
            ' Value is Nothing when nothing is related or the related session is not loaded. The
            ' relationship actividadessesiones_sesionesclases must be spelled the same in all four
            ' places that use it.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.actividadessesiones_sesionesclases", "sesionesclases_obsoleto").Value
        End Get
        Set
            ' Assigning Nothing unlinks the session.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.actividadessesiones_sesionesclases", "sesionesclases_obsoleto").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property sesionesclases_obsoletoReference() As EntityReference(Of sesionesclases_obsoleto)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.actividadessesiones_sesionesclases", "sesionesclases_obsoleto")
        End Get
        Set
            ' Nothing is ignored, so the existing reference stays. Assign sesionesclases_obsoleto
            ' to change the session.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.actividadessesiones_sesionesclases", "sesionesclases_obsoleto", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "actividadessesiones_tipoagrupamiento", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' This follows actividadessesiones_tipoagrupamiento. That is a different relationship
            ' from the one behind the same-named property on actividadesclasesrefuerzo_obsoleto,
            ' even though both end at enumeraciones.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.actividadessesiones_tipoagrupamiento", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.actividadessesiones_tipoagrupamiento", "enumeraciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.actividadessesiones_tipoagrupamiento", "enumeraciones")
        End Get
        Set
            ' Nothing leaves the current reference untouched.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.actividadessesiones_tipoagrupamiento", "enumeraciones", value)
            End If
        End Set
    End Property
    
End Class

''' <summary>
''' Maps "agendagruposalumnos", a keyed entry with a description, an optional date range and one
''' navigation property to gruposalumnos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="agendagruposalumnos"),  _
 [Serializable](),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class agendagruposalumnos
    Inherits EntityObject
    ''' <summary>
    ''' Only idAgenda is set, so Descripcion, both dates and idGrupoAlumno start as Nothing.
    ''' </summary>
    Public Shared Function Createagendagruposalumnos(ByVal idAgenda As Integer) As agendagruposalumnos
        Dim agendagruposalumnos As agendagruposalumnos = New agendagruposalumnos
        agendagruposalumnos.idAgenda = idAgenda
        Return agendagruposalumnos
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAgenda() As Integer
        Get
            Return Me._idAgenda
        End Get
        Set
            ' Unchanged keys are not reported. A reported key change on a tracked entity is
            ' refused, so assign idAgenda before attaching.
            If (Me._idAgenda <> value) Then
                Me.ReportPropertyChanging("idAgenda")
                Me._idAgenda = StructuralObject.SetValidValue(value, "idAgenda")
                Me.ReportPropertyChanged("idAgenda")
            End If
        End Set
    End Property
    Private _idAgenda As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaInicio() As System.Nullable(Of Date)
        Get
            Return Me._FechaInicio
        End Get
        Set
            Me.ReportPropertyChanging("FechaInicio")
            ' FechaInicio and FechaFin are not checked against each other. A FechaFin earlier than
            ' FechaInicio is accepted, and so is leaving either one as Nothing.
            Me._FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFin() As System.Nullable(Of Date)
        Get
            Return Me._FechaFin
        End Get
        Set
            Me.ReportPropertyChanging("FechaFin")
            Me._FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idGrupoAlumno() As System.Nullable(Of Integer)
        Get
            Return Me._idGrupoAlumno
        End Get
        Set
            Me.ReportPropertyChanging("idGrupoAlumno")
            ' idGrupoAlumno is a plain field. Assigning gruposalumnos does not update it, and
            ' setting it does not change gruposalumnos.
            Me._idGrupoAlumno = StructuralObject.SetValidValue(value, "idGrupoAlumno")
            Me.ReportPropertyChanged("idGrupoAlumno")
        End Set
    End Property
    Private _idGrupoAlumno As System.Nullable(Of Integer)
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "agendagruposalumnos_gruposalumnos", "gruposalumnos")>  _
    Public Property gruposalumnos() As gruposalumnos
        Get
            ' Value is Nothing when no group is related or when the related group has not been
            ' loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.agendagruposalumnos_gruposalumnos", "gruposalumnos").Value
        End Get
        Set
            ' Assigning Nothing removes the link to the group.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.agendagruposalumnos_gruposalumnos", "gruposalumnos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property gruposalumnosReference() As EntityReference(Of gruposalumnos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.agendagruposalumnos_gruposalumnos", "gruposalumnos")
        End Get
        Set
            ' Nothing is ignored. This setter lets DataContract deserialization restore the
            ' reference, while changing the group goes through gruposalumnos.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposalumnos)("calnoriaModel.agendagruposalumnos_gruposalumnos", "gruposalumnos", value)
            End If
        End Set
    End Property
    
End Class
