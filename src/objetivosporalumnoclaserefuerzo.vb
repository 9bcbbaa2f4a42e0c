' Maps one objetivosporalumnoclaserefuerzo row of calnoriaModel onto an Entity Framework
' EntityObject tracked by an ObjectContext. Each scalar write goes through ReportPropertyChanging,
' StructuralObject.SetValidValue and ReportPropertyChanged, so the tracker records the edit. Three
' single-valued navigation properties (alumnosrefuerzos, enumeraciones and objetivosunidades)
' store no state of their own; every access asks the RelationshipManager for the EntityReference
' of a named association. The factory needs only the key and idAlumnoClaseRefuerzo, because every
' other column here, Fecha included, may be Nothing.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=true lets the data contract serializer write a shared related entity once and refer
''' to it after that.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="objetivosporalumnoclaserefuerzo"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class objetivosporalumnoclaserefuerzo
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new objetivosporalumnoclaserefuerzo object.
    '''</summary>
    '''<param name="idObjetivoPorAlumnoClaseRefuerzo">Initial value of the idObjetivoPorAlumnoClaseRefuerzo property.</param>
    '''<param name="idAlumnoClaseRefuerzo">Initial value of the idAlumnoClaseRefuerzo property.</param>
    Public Shared Function Createobjetivosporalumnoclaserefuerzo(ByVal idObjetivoPorAlumnoClaseRefuerzo As Global.System.Int32, ByVal idAlumnoClaseRefuerzo As Global.System.Int32) As objetivosporalumnoclaserefuerzo
        ' Creates a detached entity with only the key and idAlumnoClaseRefuerzo. For example,
        ' Createobjetivosporalumnoclaserefuerzo(9, 21) gives key 9 and idAlumnoClaseRefuerzo 21.
        ' Fecha, idNota, idObjetivoUnidad and the three strings stay Nothing.
        Dim objetivosporalumnoclaserefuerzo As New objetivosporalumnoclaserefuerzo()
        objetivosporalumnoclaserefuerzo.idObjetivoPorAlumnoClaseRefuerzo = idObjetivoPorAlumnoClaseRefuerzo
        objetivosporalumnoclaserefuerzo.idAlumnoClaseRefuerzo = idAlumnoClaseRefuerzo
        Return objetivosporalumnoclaserefuerzo
    End Function

    #End Region

    #Region "Primitive Properties"
    
    '''<summary>
    ''' There are no comments for Property idObjetivoPorAlumnoClaseRefuerzo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idObjetivoPorAlumnoClaseRefuerzo() As Global.System.Int32
        Get
            Return Me._idObjetivoPorAlumnoClaseRefuerzo
        End Get
        Set
            ' Only the key setter skips the notifications when the new value equals the current
            ' one. All other setters always report.
            If (Me._idObjetivoPorAlumnoClaseRefuerzo <> value) Then
                Me.ReportPropertyChanging("idObjetivoPorAlumnoClaseRefuerzo")
                Me._idObjetivoPorAlumnoClaseRefuerzo = StructuralObject.SetValidValue(value, "idObjetivoPorAlumnoClaseRefuerzo")
                Me.ReportPropertyChanged("idObjetivoPorAlumnoClaseRefuerzo")
            End If
        End Set
    End Property
    Private _idObjetivoPorAlumnoClaseRefuerzo As Global.System.Int32
    
    '''<summary>
    ''' There are no comments for Property idObjetivoUnidad in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idObjetivoUnidad() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idObjetivoUnidad
        End Get
        Set
            Me.ReportPropertyChanging("idObjetivoUnidad")
            ' idObjetivoUnidad may be Nothing. Writing it does not touch the objetivosunidades
            ' navigation property.
            Me._idObjetivoUnidad = StructuralObject.SetValidValue(value, "idObjetivoUnidad")
            Me.ReportPropertyChanged("idObjetivoUnidad")
        End Set
    End Property
    Private _idObjetivoUnidad As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' There are no comments for Property Descripcion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' True is the IsNullable flag, so SetValidValue stores a Nothing description instead
            ' of rejecting it.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String
    
    '''<summary>
    ''' There are no comments for Property idAlumnoClaseRefuerzo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAlumnoClaseRefuerzo() As Global.System.Int32
        Get
            Return Me._idAlumnoClaseRefuerzo
        End Get
        Set
            Me.ReportPropertyChanging("idAlumnoClaseRefuerzo")
            ' idAlumnoClaseRefuerzo is non-nullable and holds 0 until set, so the factory requires
            ' it.
            Me._idAlumnoClaseRefuerzo = StructuralObject.SetValidValue(value, "idAlumnoClaseRefuerzo")
            Me.ReportPropertyChanged("idAlumnoClaseRefuerzo")
        End Set
    End Property
    Private _idAlumnoClaseRefuerzo As Global.System.Int32
    
    '''<summary>
    ''' There are no comments for Property Fecha in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            ' Fecha is nullable here, unlike the non-nullable Fecha of
            ' objetivosporalumno_obsoleto. That is why this factory does not ask for a date.
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    ''' There are no comments for Property idNota in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idNota() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idNota
        End Get
        Set
            Me.ReportPropertyChanging("idNota")
            ' idNota accepts Nothing. The enumeraciones navigation property is reached through its
            ' own association, not from this field.
            Me._idNota = StructuralObject.SetValidValue(value, "idNota")
            Me.ReportPropertyChanged("idNota")
        End Set
    End Property
    Private _idNota As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' There are no comments for Property Observaciones in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As Global.System.String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            ' Observaciones accepts Nothing, as IsNullable:=true states, and is stored unchanged.
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String
    
    '''<summary>
    ''' There are no comments for Property Actividades in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Actividades() As Global.System.String
        Get
            Return Me._Actividades
        End Get
        Set
            Me.ReportPropertyChanging("Actividades")
            ' Actividades follows the same nullable-string rule, so Nothing passes through
            ' SetValidValue unchanged.
            Me._Actividades = StructuralObject.SetValidValue(value, true, "Actividades")
            Me.ReportPropertyChanged("Actividades")
        End Set
    End Property
    Private _Actividades As Global.System.String

    #End Region

    #Region "Navigation Properties"
    
    '''<summary>
    ''' There are no comments for alumnosrefuerzos in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo", "alumnosrefuerzos")>  _
    Public Property alumnosrefuerzos() As alumnosrefuerzos
        Get
            ' The property is named alumnosrefuerzos, but the association is
            ' objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo. The getter, the setter and
            ' alumnosrefuerzosReference all use this exact string. Value is Nothing while no
            ' related entity is loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosrefuerzos)("calnoriaModel.objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo", "alumnosrefuerzos").Value
        End Get
        Set
            ' Assigning Value relinks this entity in the RelationshipManager; Nothing removes the
            ' link on this end.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosrefuerzos)("calnoriaModel.objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo", "alumnosrefuerzos").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for alumnosrefuerzosReference in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property alumnosrefuerzosReference() As EntityReference(Of alumnosrefuerzos)
        Get
            ' Exposes the EntityReference itself so a caller can Load the related entity or read
            ' its EntityKey.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosrefuerzos)("calnoriaModel.objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo", "alumnosrefuerzos")
        End Get
        Set
            ' A Nothing assignment is ignored. A non-null reference is initialized against this
            ' entity through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnosrefuerzos)("calnoriaModel.objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo", "alumnosrefuerzos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for enumeraciones in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumnoclaserefuerzo_notas", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Reaches enumeraciones through the association objetivosporalumnoclaserefuerzo_notas.
            ' Value is Nothing while no related entity is loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosporalumnoclaserefuerzo_notas", "enumeraciones").Value
        End Get
        Set
            ' Setting Value records the new link with the tracker; assigning Nothing removes it on
            ' this end.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosporalumnoclaserefuerzo_notas", "enumeraciones").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for enumeracionesReference in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosporalumnoclaserefuerzo_notas", "enumeraciones")
        End Get
        Set
            ' Only a non-null reference is initialized, so assigning Nothing keeps the existing
            ' one.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.objetivosporalumnoclaserefuerzo_notas", "enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for objetivosunidades in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumnoclaserefuerzo_objetivosunidades", "objetivosunidades")>  _
    Public Property objetivosunidades() As objetivosunidades
        Get
            ' Reads the objetivosunidades end of
            ' objetivosporalumnoclaserefuerzo_objetivosunidades, the same association that
            ' objetivosunidadesReference returns.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosunidades)("calnoriaModel.objetivosporalumnoclaserefuerzo_objetivosunidades", "objetivosunidades").Value
        End Get
        Set
            ' Assigning Value relinks this entity; assigning Nothing removes the link on this end.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosunidades)("calnoriaModel.objetivosporalumnoclaserefuerzo_objetivosunidades", "objetivosunidades").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for objetivosunidadesReference in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property objetivosunidadesReference() As EntityReference(Of objetivosunidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosunidades)("calnoriaModel.objetivosporalumnoclaserefuerzo_objetivosunidades", "objetivosunidades")
        End Get
        Set
            ' Nothing is skipped and a real EntityReference is initialized, the same rule as the
            ' other Reference setters.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of objetivosunidades)("calnoriaModel.objetivosporalumnoclaserefuerzo_objetivosunidades", "objetivosunidades", value)
            End If
        End Set
    End Property

    #End Region

End Class
