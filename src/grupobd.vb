' Maps the grupobd entity of calnoriaModel onto an Entity Framework EntityObject, so an
' ObjectContext can track it and it can be sent by data contract or binary serialization. Its two
' scalar properties route every write through ReportPropertyChanging,
' StructuralObject.SetValidValue and ReportPropertyChanged, in that order, so the change tracker
' sees both the old and the new value. Its two navigation properties keep no fields of their own;
' the RelationshipManager holds the related conexionesbd and usuarios collections.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="grupobd")>
<DataContractAttribute(IsReference:=True)>
Public Class grupobd
    Inherits EntityObject

    Private _idGrupoBD As Integer
    Private _Descripcion As String

    ''' <summary>
    ''' Sets only the key; Descripcion stays Nothing, which its nullable mapping allows.
    ''' </summary>
    Public Shared Function Creategrupobd(ByVal idGrupoBD As Integer) As grupobd
        Dim nuevoGrupo As grupobd = New grupobd
        nuevoGrupo.idGrupoBD = idGrupoBD
        Return nuevoGrupo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idGrupoBD() As Integer
        Get
            Return _idGrupoBD
        End Get
        Set(ByVal value As Integer)
            ' Notification happens only when the key really changes, so assigning the same id
            ' never marks the entity as modified.
            If (_idGrupoBD <> value) Then
                ReportPropertyChanging("idGrupoBD")
                _idGrupoBD = StructuralObject.SetValidValue(value, "idGrupoBD")
                ReportPropertyChanged("idGrupoBD")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ' Unlike idGrupoBD, this reports a change even when the value is the same; passing
            ' True lets SetValidValue accept Nothing.
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "Conexionesbd_Grupobd", "conexionesbd")>
    Public Property conexionesbd() As EntityCollection(Of conexionesbd)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of conexionesbd)("calnoriaModel.Conexionesbd_Grupobd", "conexionesbd")
        End Get
        Set(ByVal value As EntityCollection(Of conexionesbd))
            ' A Nothing value is ignored, leaving whatever collection the RelationshipManager
            ' already holds.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of conexionesbd)("calnoriaModel.Conexionesbd_Grupobd", "conexionesbd", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "Usuarios_Grupobd", "usuarios")>
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("calnoriaModel.Usuarios_Grupobd", "usuarios")
        End Get
        Set(ByVal value As EntityCollection(Of usuarios))
            ' Same rule as conexionesbd: Nothing is ignored.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("calnoriaModel.Usuarios_Grupobd", "usuarios", value)
            End If
        End Set
    End Property
End Class
