' Defines an Entity Framework entity, bound to the calnoriaModel type
' centrosacademicosautorizados. Each row carries its own key, the id of a centrosacademicos row
' and an optional user id. It follows the same pattern as centrosacademicos: scalar setters report
' changes to the EntityObject base around the field write, and navigation properties read and
' write through the RelationshipManager. Its two single references belong to the
' centrosacademicosautorizados1 relationship, paired with the collection of that name on
' centrosacademicos, and to centrosacademicosautorizados_usuarios.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Clase que representa los centros academicos
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="centrosacademicosautorizados")>
<DataContractAttribute(IsReference:=True)>
Public Class centrosacademicosautorizados
    Inherits EntityObject

    ''' <summary>
    ''' idCentroAcademicosautorizado is the key, idCentroAcademico is required (IsNullable:=False),
    ''' and idUsuario may be Nothing.
    ''' </summary>
    Private _idCentroAcademicosautorizado As Integer
    Private _idCentroAcademico As Integer
    Private _idUsuario As Nullable(Of Integer)

    ''' <summary>
    ''' Crea una instancia nueva del centro academico
    ''' </summary>
	Sub New()
		' Explicit call to the EntityObject constructor; the fields start at 0 and Nothing.
		MyBase.New()

	End Sub

    ''' <summary>
    ''' Factory that sets both required integers and leaves idUsuario and both references unset.
    ''' Example: Createcentrosacademicosautorizados(1, 7) gives key 1 and idCentroAcademico 7.
    ''' </summary>
    Public Shared Function Createcentrosacademicosautorizados(ByVal idCentroAcademicosautorizado As Integer, ByVal idCentroAcademico As Integer) As centrosacademicosautorizados
        Dim autorizado As centrosacademicosautorizados = New centrosacademicosautorizados()
        autorizado.idCentroAcademicosautorizado = idCentroAcademicosautorizado
        autorizado.idCentroAcademico = idCentroAcademico
        Return autorizado
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCentroAcademicosautorizado() As Integer
        Get
            Return _idCentroAcademicosautorizado
        End Get
        Set(ByVal value As Integer)
            ' Same guard as the key of centrosacademicos: assigning the current value causes no
            ' change events.
            If Not _idCentroAcademicosautorizado = value Then
                ReportPropertyChanging("idCentroAcademicosautorizado")
                _idCentroAcademicosautorizado = StructuralObject.SetValidValue(value, "idCentroAcademicosautorizado")
                ReportPropertyChanged("idCentroAcademicosautorizado")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This required id has no equality guard, so every assignment raises change events. It and the
    ''' centrosacademicos reference below are separate members, and this class contains no code that
    ''' keeps them in step.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCentroAcademico() As Integer
        Get
            Return _idCentroAcademico
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idCentroAcademico")
            _idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property

    ''' <summary>
    ''' Optional user id; Nothing is accepted and stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    ''' <summary>
    ''' The getter returns Nothing when no row is loaded or set. Setting it relinks this row, and
    ''' the centrosacademicosautorizados collection on the related row follows the change.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "centrosacademicosautorizados1", "centrosacademicos")>
    Public Property centrosacademicos() As centrosacademicos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.centrosacademicosautorizados1", "centrosacademicos").Value
        End Get
        Set(ByVal value As centrosacademicos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.centrosacademicosautorizados1", "centrosacademicos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Raw EntityReference for loading or inspecting the link. A Nothing assignment is ignored; a
    ''' non-null one is bound through InitializeRelatedReference.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property centrosacademicosReference() As EntityReference(Of centrosacademicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.centrosacademicosautorizados1", "centrosacademicos")
        End Get
        Set(ByVal value As EntityReference(Of centrosacademicos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.centrosacademicosautorizados1", "centrosacademicos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern for the user reference of relationship centrosacademicosautorizados_usuarios;
    ''' the getter returns Nothing when no user is loaded or set.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "centrosacademicosautorizados_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.centrosacademicosautorizados_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.centrosacademicosautorizados_usuarios", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Raw reference to the user, hidden from property grids; Nothing assignments are ignored.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.centrosacademicosautorizados_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.centrosacademicosautorizados_usuarios", "usuarios", value)
            End If
        End Set
    End Property

End Class
