' Maps one objetivosporalumno_obsoleto row of calnoriaModel onto an Entity Framework EntityObject
' that the ObjectContext tracks. Scalar setters report the change, store the value through
' StructuralObject.SetValidValue, and report again, so the tracker sees each edit. Four navigation
' properties (alumnos, alumnosrefuerzos, enumeraciones and objetivosbase_obsoleto) each resolve a
' single related entity through the RelationshipManager by association name on every access. Their
' companion Reference properties expose the EntityReference for loading or attaching. The factory
' sets the key and the three non-nullable columns; every nullable column starts as Nothing.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=true keeps object identity during data contract serialization, so an entity shared
''' by several references is written once.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="objetivosporalumno_obsoleto"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class objetivosporalumno_obsoleto
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new objetivosporalumno_obsoleto object.
    '''</summary>
    '''<param name="idObjetivoPorAlumno">Initial value of the idObjetivoPorAlumno property.</param>
    '''<param name="idAlumno">Initial value of the idAlumno property.</param>
    '''<param name="fecha">Initial value of the Fecha property.</param>
    '''<param name="idAlumnoRefuerzo">Initial value of the idAlumnoRefuerzo property.</param>
    Public Shared Function Createobjetivosporalumno_obsoleto(ByVal idObjetivoPorAlumno As Global.System.Int32, ByVal idAlumno As Global.System.Int32, ByVal fecha As Global.System.DateTime, ByVal idAlumnoRefuerzo As Global.System.Int32) As objetivosporalumno_obsoleto
        ' Needs the key, idAlumno, Fecha and idAlumnoRefuerzo because those columns cannot be
        ' Nothing. For example, Createobjetivosporalumno_obsoleto(7, 30, d, 4) gives key 7,
        ' idAlumno 30, Fecha d and idAlumnoRefuerzo 4. Descripcion, idNota, Observaciones and
        ' idObjetivoBase stay Nothing.
        Dim objetivosporalumno_obsoleto As New objetivosporalumno_obsoleto()
        objetivosporalumno_obsoleto.idObjetivoPorAlumno = idObjetivoPorAlumno
        objetivosporalumno_obsoleto.idAlumno = idAlumno
        objetivosporalumno_obsoleto.Fecha = fecha
        objetivosporalumno_obsoleto.idAlumnoRefuerzo = idAlumnoRefuerzo
        Return objetivosporalumno_obsoleto
    End Function

    #End Region

    #Region "Primitive Properties"
    
    '''<summary>
    ''' There are no comments for Property idObjetivoPorAlumno in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idObjetivoPorAlumno() As Global.System.Int32
        Get
            Return Me._idObjetivoPorAlumno
        End Get
        Set
            ' The key setter alone checks for a real change. Reassigning the current key value
            ' therefore raises no ReportPropertyChanging or ReportPropertyChanged calls.
            If (Me._idObjetivoPorAlumno <> value) Then
                Me.ReportPropertyChanging("idObjetivoPorAlumno")
                Me._idObjetivoPorAlumno = StructuralObject.SetValidValue(value, "idObjetivoPorAlumno")
                Me.ReportPropertyChanged("idObjetivoPorAlumno")
            End If
        End Set
    End Property
    Private _idObjetivoPorAlumno As Global.System.Int32
    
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
            ' True marks the column as nullable, so SetValidValue keeps a Nothing description
            ' instead of rejecting it.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String
    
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
            ' idNota may be Nothing. This setter writes only the scalar; it does not by itself
            ' change the enumeraciones navigation property.
            Me._idNota = StructuralObject.SetValidValue(value, "idNota")
            Me.ReportPropertyChanged("idNota")
        End Set
    End Property
    Private _idNota As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' There are no comments for Property idAlumno in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAlumno() As Global.System.Int32
        Get
            Return Me._idAlumno
        End Get
        Set
            ' Unlike the key setter, this setter reports a change on every assignment, even when
            ' the value is the same.
            Me.ReportPropertyChanging("idAlumno")
            Me._idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            Me.ReportPropertyChanged("idAlumno")
        End Set
    End Property
    Private _idAlumno As Global.System.Int32
    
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
            ' Observaciones follows the same nullable-string rule as Descripcion, so Nothing is
            ' stored unchanged.
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String
    
    '''<summary>
    ''' There are no comments for Property Fecha in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As Global.System.DateTime
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            ' Fecha is a non-nullable DateTime. An object built without the factory and never
            ' assigned a Fecha holds DateTime.MinValue.
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.DateTime
    
    '''<summary>
    ''' There are no comments for Property idAlumnoRefuerzo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAlumnoRefuerzo() As Global.System.Int32
        Get
            Return Me._idAlumnoRefuerzo
        End Get
        Set
            Me.ReportPropertyChanging("idAlumnoRefuerzo")
            ' idAlumnoRefuerzo is non-nullable, so it is 0 until it is set. The factory takes it
            ' as a parameter so that it is set at creation.
            Me._idAlumnoRefuerzo = StructuralObject.SetValidValue(value, "idAlumnoRefuerzo")
            Me.ReportPropertyChanged("idAlumnoRefuerzo")
        End Set
    End Property
    Private _idAlumnoRefuerzo As Global.System.Int32
    
    '''<summary>
    ''' There are no comments for Property idObjetivoBase in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idObjetivoBase() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idObjetivoBase
        End Get
        Set
            Me.ReportPropertyChanging("idObjetivoBase")
            ' idObjetivoBase may be Nothing. The objetivosbase_obsoleto navigation property is
            ' read through its own association, not from this field.
            Me._idObjetivoBase = StructuralObject.SetValidValue(value, "idObjetivoBase")
            Me.ReportPropertyChanged("idObjetivoBase")
        End Set
    End Property
    Private _idObjetivoBase As Global.System.Nullable(Of Global.System.Int32)

    #End Region

    #Region "Navigation Properties"
    
    '''<summary>
    ''' There are no comments for alumnos in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumno_alumnos", "alumnos")>  _
    Public Property alumnos() As alumnos
        Get
            ' The association name is calnoriaModel.objetivosporalumno_alumnos, not one built from
            ' the class name. The getter, the setter and alumnosReference all use this same string
            ' and must keep matching it. Value is Nothing while no alumnos entity is loaded or
            ' attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.objetivosporalumno_alumnos", "alumnos").Value
        End Get
        Set
            ' Assigning Value relinks this entity to another alumnos in the RelationshipManager.
            ' Assigning Nothing removes the link on this end.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.objetivosporalumno_alumnos", "alumnos").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for alumnosReference in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            ' Exposes the EntityReference itself so a caller can Load the related alumnos or read
            ' its EntityKey.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.objetivosporalumno_alumnos", "alumnos")
        End Get
        Set
            ' A Nothing assignment leaves the current reference untouched. Any other value is
            ' initialized against this entity through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.objetivosporalumno_alumnos", "alumnos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for alumnosrefuerzos in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumno_alumnosrefuerzos", "alumnosrefuerzos")>  _
    Public Property alumnosrefuerzos() As alumnosrefuerzos
        Get
            ' Reads the alumnosrefuerzos end of the association
            ' objetivosporalumno_alumnosrefuerzos, returning Nothing while no related entity is
            ' loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosrefuerzos)("calnoriaModel.objetivosporalumno_alumnosrefuerzos", "alumnosrefuerzos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosrefuerzos)("calnoriaModel.objetivosporalumno_alumnosrefuerzos", "alumnosrefuerzos").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for alumnosrefuerzosReference in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property alumnosrefuerzosReference() As EntityReference(Of alumnosrefuerzos)
        Get
            ' Returns the reference object for that same association, the one the alumnosrefuerzos
            ' property reads and writes through Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosrefuerzos)("calnoriaModel.objetivosporalumno_alumnosrefuerzos", "alumnosrefuerzos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnosrefuerzos)("calnoriaModel.objetivosporalumno_alumnosrefuerzos", "alumnosrefuerzos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for enumeraciones in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumno_nota", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' The property name follows the target type, enumeraciones, while the association is
            ' named objetivosporalumno_nota. Both strings must stay as written to reach the same
            ' relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosporalumno_nota", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosporalumno_nota", "enumeraciones").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for enumeracionesReference in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.objetivosporalumno_nota", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' Only a non-null reference is initialized; assigning Nothing changes nothing.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.objetivosporalumno_nota", "enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for objetivosbase_obsoleto in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumno_objetivobase", "objetivosbase_obsoleto")>  _
    Public Property objetivosbase_obsoleto() As objetivosbase_obsoleto
        Get
            ' Resolves the related objetivosbase_obsoleto through the association
            ' objetivosporalumno_objetivobase, whose name differs from both the class and the
            ' property. Value is Nothing while nothing is loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosbase_obsoleto)("calnoriaModel.objetivosporalumno_objetivobase", "objetivosbase_obsoleto").Value
        End Get
        Set
            ' Setting Value records the new link in the RelationshipManager; Nothing clears it on
            ' this end.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosbase_obsoleto)("calnoriaModel.objetivosporalumno_objetivobase", "objetivosbase_obsoleto").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for objetivosbase_obsoletoReference in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property objetivosbase_obsoletoReference() As EntityReference(Of objetivosbase_obsoleto)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosbase_obsoleto)("calnoriaModel.objetivosporalumno_objetivobase", "objetivosbase_obsoleto")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' Like the other Reference setters, Nothing is skipped and a real EntityReference
                ' is initialized for this entity.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of objetivosbase_obsoleto)("calnoriaModel.objetivosporalumno_objetivobase", "objetivosbase_obsoleto", value)
            End If
        End Set
    End Property

    #End Region

End Class
