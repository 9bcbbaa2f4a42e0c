Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for a permission, keyed by idPermiso.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="permisos")>
<DataContractAttribute(IsReference:=True)>
Public Class permisos
    Inherits EntityObject

    Private _idPermiso As Integer
    Private _idTipo As Nullable(Of Integer)

    ''' <summary>
    ''' Sets only the key, since idTipo is nullable; a new instance starts with idTipo as Nothing.
    ''' </summary>
    Public Shared Function Createpermisos(ByVal idPermiso As Integer) As permisos
        Dim nuevo As permisos = New permisos
        nuevo.idPermiso = idPermiso
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPermiso() As Integer
        Get
            Return _idPermiso
        End Get
        Set(ByVal value As Integer)
            ' An equal value skips notification entirely. Entity Framework rejects key changes on
            ' an entity it already tracks, so a new key must be set before attaching or adding.
            If (_idPermiso <> value) Then
                ' Changing must come before the write and Changed after it, so the change tracker
                ' sees both the old and the new value.
                ReportPropertyChanging("idPermiso")
                _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
                ReportPropertyChanged("idPermiso")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' No equality guard here: reassigning the same idTipo still raises both notifications.
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property
End Class
