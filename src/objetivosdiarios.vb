' Maps one objetivosdiarios row of calnoriaModel onto an Entity Framework EntityObject whose edits
' the ObjectContext change tracker follows. Each scalar property keeps its value in a private
' field and wraps every write in ReportPropertyChanging and ReportPropertyChanged, so the tracker
' is told before and after each edit. The two navigation properties, agenda and objetivosunidades,
' hold nothing locally. Each time, they ask the RelationshipManager for the EntityReference of a
' named association. Createobjetivosdiarios fills only the non-nullable columns and leaves the
' nullable ones for the caller.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=true makes the data contract serializer keep object identity. An entity reached
''' twice through navigation properties is written once and referred to after that, so cycles
''' between related entities do not loop.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="objetivosdiarios"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class objetivosdiarios
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new objetivosdiarios object.
    '''</summary>
    '''<param name="idObjetivoDiario">Initial value of the idObjetivoDiario property.</param>
    '''<param name="idAgenda">Initial value of the idAgenda property.</param>
    '''<param name="orden">Initial value of the Orden property.</param>
    Public Shared Function Createobjetivosdiarios(ByVal idObjetivoDiario As Global.System.Int32, ByVal idAgenda As Global.System.Int32, ByVal orden As Global.System.Int32) As objetivosdiarios
        ' Builds a detached entity with the key and the two non-nullable columns. For example,
        ' Createobjetivosdiarios(5, 12, 1) yields key 5, idAgenda 12 and Orden 1.
        ' idObjetivoUnidad, Descripcion and Actividades stay Nothing until they are set.
        Dim objetivosdiarios As New objetivosdiarios()
        objetivosdiarios.idObjetivoDiario = idObjetivoDiario
        objetivosdiarios.idAgenda = idAgenda
        objetivosdiarios.Orden = orden
        Return objetivosdiarios
    End Function

    #End Region

    #Region "Primitive Properties"
    
    '''<summary>
    ''' There are no comments for Property idObjetivoDiario in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idObjetivoDiario() As Global.System.Int32
        Get
            Return Me._idObjetivoDiario
        End Get
        Set
            ' Only the key setter compares before writing, so giving the key its current value
            ' raises no notifications. Every other setter notifies on each assignment, even when
            ' the new value equals the old one.
            If (Me._idObjetivoDiario <> value) Then
                Me.ReportPropertyChanging("idObjetivoDiario")
                Me._idObjetivoDiario = StructuralObject.SetValidValue(value, "idObjetivoDiario")
                Me.ReportPropertyChanged("idObjetivoDiario")
            End If
        End Set
    End Property
    Private _idObjetivoDiario As Global.System.Int32
    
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
            ' Nothing is accepted here, matching IsNullable:=true. This setter writes only the
            ' field and the notifications; it does not touch the objetivosunidades navigation
            ' property.
            Me.ReportPropertyChanging("idObjetivoUnidad")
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
            ' True is the IsNullable flag, so SetValidValue stores a Nothing description as it is
            ' instead of rejecting it.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String
    
    '''<summary>
    ''' There are no comments for Property idAgenda in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAgenda() As Global.System.Int32
        Get
            Return Me._idAgenda
        End Get
        Set
            ' idAgenda is a plain Int32 that cannot hold Nothing. An object that never has it set
            ' holds 0, and the factory takes it as a parameter so that it is set from the start.
            Me.ReportPropertyChanging("idAgenda")
            Me._idAgenda = StructuralObject.SetValidValue(value, "idAgenda")
            Me.ReportPropertyChanged("idAgenda")
        End Set
    End Property
    Private _idAgenda As Global.System.Int32
    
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
            Me._Actividades = StructuralObject.SetValidValue(value, true, "Actividades")
            Me.ReportPropertyChanged("Actividades")
        End Set
    End Property
    Private _Actividades As Global.System.String
    
    '''<summary>
    ''' There are no comments for Property Orden in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Orden() As Global.System.Int32
        Get
            Return Me._Orden
        End Get
        Set
            Me.ReportPropertyChanging("Orden")
            ' Orden is stored exactly as given, with the same notify-then-store pattern as the
            ' other non-key columns.
            Me._Orden = StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Global.System.Int32

    #End Region

    #Region "Navigation Properties"
    
    '''<summary>
    ''' There are no comments for agenda in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosdiarios_agenda", "agenda")>  _
    Public Property agenda() As agenda
        Get
            ' Reads the agenda end of the association calnoriaModel.objetivosdiarios_agenda. Value
            ' is Nothing while no related agenda is loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agenda)("calnoriaModel.objetivosdiarios_agenda", "agenda").Value
        End Get
        Set
            ' Assigning Value changes the relationship in the RelationshipManager, so the tracker
            ' records the new link. Assigning Nothing removes the related agenda from this end.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agenda)("calnoriaModel.objetivosdiarios_agenda", "agenda").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for agendaReference in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property agendaReference() As EntityReference(Of agenda)
        Get
            ' Returns the EntityReference object itself. Callers can then call Load or read its
            ' EntityKey instead of only its Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agenda)("calnoriaModel.objetivosdiarios_agenda", "agenda")
        End Get
        Set
            ' A Nothing assignment is ignored, so the current reference stays in place. A non-null
            ' reference goes to InitializeRelatedReference, which wires a reference created
            ' outside the context, such as a deserialized one, to this entity.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of agenda)("calnoriaModel.objetivosdiarios_agenda", "agenda", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for objetivosunidades in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosdiarios_objetivosunidades", "objetivosunidades")>  _
    Public Property objetivosunidades() As objetivosunidades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosunidades)("calnoriaModel.objetivosdiarios_objetivosunidades", "objetivosunidades").Value
        End Get
        Set
            ' Uses the same association string as the getter and objetivosunidadesReference, so
            ' all three address one relationship. Assigning Nothing unlinks the related
            ' objetivosunidades.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosunidades)("calnoriaModel.objetivosdiarios_objetivosunidades", "objetivosunidades").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for objetivosunidadesReference in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property objetivosunidadesReference() As EntityReference(Of objetivosunidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of objetivosunidades)("calnoriaModel.objetivosdiarios_objetivosunidades", "objetivosunidades")
        End Get
        Set
            ' As with agendaReference, Nothing is skipped and only a real EntityReference is
            ' initialized against this entity.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of objetivosunidades)("calnoriaModel.objetivosdiarios_objetivosunidades", "objetivosunidades", value)
            End If
        End Set
    End Property

    #End Region

End Class
