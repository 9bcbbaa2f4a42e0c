Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for a document template, keyed by idPlantilla.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="plantillas")>
<DataContractAttribute(IsReference:=True)>
Public Class plantillas
    Inherits EntityObject

    Private _idPlantilla As Integer
    ''' <summary>
    ''' This field and the next two are nullable, so Nothing stays distinct from an id of 0.
    ''' </summary>
    Private _idGrupo As Nullable(Of Integer)
    Private _idTipo As Nullable(Of Integer)
    Private _idFichero As Nullable(Of Integer)

    ''' <summary>
    ''' Only the key is required. idGrupo, idTipo and idFichero stay Nothing until assigned, and
    ''' building with New alone leaves idPlantilla at 0.
    ''' </summary>
    Public Shared Function Createplantillas(ByVal idPlantilla As Integer) As plantillas
        Dim nuevo As plantillas = New plantillas
        nuevo.idPlantilla = idPlantilla
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPlantilla() As Integer
        Get
            Return _idPlantilla
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current key is a no-op with no notifications. Entity Framework rejects
            ' a different key on an entity the context already tracks, so assign it before
            ' attaching or adding.
            If (_idPlantilla <> value) Then
                ReportPropertyChanging("idPlantilla")
                ' The write sits between Changing and Changed. Writing the field outside that pair
                ' would leave the change unrecorded and unsaved.
                _idPlantilla = StructuralObject.SetValidValue(value, "idPlantilla")
                ReportPropertyChanged("idPlantilla")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGrupo() As Nullable(Of Integer)
        Get
            Return _idGrupo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Non-key setters skip the equality check, so an identical value still reports a
            ' change.
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFichero() As Nullable(Of Integer)
        Get
            Return _idFichero
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nothing passes through SetValidValue unchanged, so assigning it clears the stored
            ' id.
            ReportPropertyChanging("idFichero")
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
        End Set
    End Property
End Class
