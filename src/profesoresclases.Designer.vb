Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="profesoresclases"),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class profesoresclases
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new profesoresclases object.
    '''</summary>
    '''<param name="idProfesorClase">Initial value of the idProfesorClase property.</param>
    '''<param name="idClase">Initial value of the idClase property.</param>
    Public Shared Function Createprofesoresclases(ByVal idProfesorClase As Integer, ByVal idClase As Integer) As profesoresclases
        Dim profesoresclases As New profesoresclases()
        profesoresclases.idProfesorClase = idProfesorClase
        profesoresclases.idClase = idClase
        Return profesoresclases
    End Function

    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idProfesorClase() As Integer
        Get
            Return Me._idProfesorClase
        End Get
        Set
            If (Me._idProfesorClase <> value) Then
                Me.ReportPropertyChanging("idProfesorClase")
                Me._idProfesorClase = StructuralObject.SetValidValue(value, "idProfesorClase")
                Me.ReportPropertyChanged("idProfesorClase")
            End If
        End Set
    End Property
    Private _idProfesorClase As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idClase() As Integer
        Get
            Return Me._idClase
        End Get
        Set
            Me.ReportPropertyChanging("idClase")
            Me._idClase = StructuralObject.SetValidValue(value, "idClase")
            Me.ReportPropertyChanged("idClase")
        End Set
    End Property
    Private _idClase As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idProfesor() As Nullable(Of Integer)
        Get
            Return Me._idProfesor
        End Get
        Set
            Me.ReportPropertyChanging("idProfesor")
            Me._idProfesor = StructuralObject.SetValidValue(value, "idProfesor")
            Me.ReportPropertyChanged("idProfesor")
        End Set
    End Property
    Private _idProfesor As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaInicio() As Nullable(Of Date)
        Get
            Return Me._FechaInicio
        End Get
        Set
            Me.ReportPropertyChanging("FechaInicio")
            Me._FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaFin() As Nullable(Of Date)
        Get
            Return Me._FechaFin
        End Get
        Set
            Me.ReportPropertyChanging("FechaFin")
            Me._FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As Nullable(Of Date)

    #End Region

    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "profesoresclases_clases", "clases")>  _
    Public Property clases() As clases
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.profesoresclases_clases", "clases").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.profesoresclases_clases", "clases").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.profesoresclases_clases", "clases")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.profesoresclases_clases", "clases", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "profesoresclases_profesores", "profesores")>  _
    Public Property profesores() As profesores
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.profesoresclases_profesores", "profesores").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.profesoresclases_profesores", "profesores").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.profesoresclases_profesores", "profesores")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.profesoresclases_profesores", "profesores", value)
            End If
        End Set
    End Property

    #End Region

End Class
