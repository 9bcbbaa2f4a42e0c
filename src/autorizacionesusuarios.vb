Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for an authorisation granted to a user, keyed by idAutorizacionUsuario.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="autorizacionesusuarios")>
<DataContractAttribute(IsReference:=True)>
Public Class autorizacionesusuarios
    Inherits EntityObject

    ''' <summary>
    ''' Key field. Its default is also 0, so a key of 0 passed through the factory looks unchanged
    ''' to the setter.
    ''' </summary>
    Private _idAutorizacionUsuario As Integer
    Private _idUsuario As Nullable(Of Integer)

    ''' <summary>
    ''' Only the key is set, so idUsuario remains Nothing until it is assigned.
    ''' </summary>
    Public Shared Function Createautorizacionesusuarios(ByVal idAutorizacionUsuario As Integer) As autorizacionesusuarios
        Dim nuevo As autorizacionesusuarios = New autorizacionesusuarios
        nuevo.idAutorizacionUsuario = idAutorizacionUsuario
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAutorizacionUsuario() As Integer
        Get
            Return _idAutorizacionUsuario
        End Get
        Set(ByVal value As Integer)
            ' Equal keys skip the events. A different key on a tracked entity is refused by Entity
            ' Framework with an exception.
            If (_idAutorizacionUsuario <> value) Then
                ReportPropertyChanging("idAutorizacionUsuario")
                ' For a non-nullable Integer, SetValidValue returns the value as given.
                _idAutorizacionUsuario = StructuralObject.SetValidValue(value, "idAutorizacionUsuario")
                ReportPropertyChanged("idAutorizacionUsuario")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Both events fire on every assignment, an unchanged value included. The same string
            ' names both events, so it must agree with the property name.
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property
End Class
