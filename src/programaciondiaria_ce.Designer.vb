Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="programaciondiaria_ce"),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class programaciondiaria_ce
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new programaciondiaria_ce object.
    '''</summary>
    '''<param name="idProgramacion">Initial value of the idProgramacion property.</param>
    Public Shared Function Createprogramaciondiaria_ce(ByVal idProgramacion As Integer) As programaciondiaria_ce
        Dim programaciondiaria_ce As New programaciondiaria_ce()
        programaciondiaria_ce.idProgramacion = idProgramacion
        Return programaciondiaria_ce
    End Function

    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idProgramacion() As Integer
        Get
            Return Me._idProgramacion
        End Get
        Set
            If (Me._idProgramacion <> value) Then
                Me.ReportPropertyChanging("idProgramacion")
                Me._idProgramacion = StructuralObject.SetValidValue(value, "idProgramacion")
                Me.ReportPropertyChanged("idProgramacion")
            End If
        End Set
    End Property
    Private _idProgramacion As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idGrupo() As Nullable(Of Integer)
        Get
            Return Me._idGrupo
        End Get
        Set
            Me.ReportPropertyChanging("idGrupo")
            Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Nullable(Of Integer)

    #End Region

    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "programaciondiaria_ce_gruposalumnos", "gruposalumnos")>  _
    Public Property gruposalumnos() As gruposalumnos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.programaciondiaria_ce_gruposalumnos", "gruposalumnos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.programaciondiaria_ce_gruposalumnos", "gruposalumnos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property gruposalumnosReference() As EntityReference(Of gruposalumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.programaciondiaria_ce_gruposalumnos", "gruposalumnos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposalumnos)("calnoriaModel.programaciondiaria_ce_gruposalumnos", "gruposalumnos", value)
            End If
        End Set
    End Property

    #End Region

End Class
